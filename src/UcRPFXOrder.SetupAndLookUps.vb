' Prepares a currency order entry control: company settings are read as fields initialise, and New
' then applies localised text, wires the lookup combos, builds the order table's columns and fills
' the validation arrays before calling Init. Lookup lists are not loaded up front. LoadCMB fills a
' combo only when its drop-down button is pressed or the user types a value not yet in its list.
' The text fields stay empty until ApplyUIText fills them, so anything that reads them must run
' after the constructor. Loading the screen's data waits for the control's Load event.
Imports DevExpress.XtraEditors
Imports FendarenServiceRef
Imports FendarenServiceRef.ConsClient
Imports FendarenServiceRef.FoBLTradeClient
Imports FendarenServiceRef.RS_RadarDerivative.DsProDevFo
Imports FendarenServiceRef.RS_RadarDerivative.DsmainFo
Imports FendarenServiceRef.SdfCalClient
Imports FendarenServiceRef.WsCache
Imports FendarenServiceRef.FoCommonClient

Imports System.ServiceModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports System.Threading.Thread
Imports FendarenServiceRef.BOCommonClient
Imports FendarenCommonLib.Conversion

Partial Public Class UcRPFXOrder
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region " Declare "
    'Global Declaration
    Private ReadOnly dtBoBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' These initialisers run before the constructor's Try block, so a non-numeric RoundOptionCash
    ''' setting makes CInt throw outside the PresentationPolicy handler.
    ''' </summary>
    Private ReadOnly RoundMultiple As Integer = CInt(FendarenServices.UtilityService.GetCompanySetting("RoundOptionCash"))
    ''' <summary>
    ''' The setting is converted to Boolean by late binding. ApplyUIText uses it to choose between
    ''' bank buy/sell wording and plain buy/sell wording.
    ''' </summary>
    Private ReadOnly bWSFlag As Boolean = FendarenServices.UtilityService.GetCompanySetting("WholeSaleFlag")
    Private ReadOnly sGlobalCurrency As String = FendarenServices.UtilityService.GetCompanySetting("GlobalCurrency")

    Private PlacementDT As New FoCurOrderTrnDataTable()

    Private bNew As Boolean = True
    Private DTTRN As New FoCurOrderTrnDataTable
    ''' <summary>
    ''' Has no columns until New gives it the twelve columns listed in strSqlAttibute.
    ''' </summary>
    Private DTFXOrder As New DataTable

    ''' <summary>
    ''' Holds the seven general order controls that New puts in the array; the wholesale amount
    ''' controls go in objValidateWS.
    ''' </summary>
    Private objValidate As Object()
    Private objValidateWS As Object()

    Private strFailCreateStockSecurity As String = ""
    Private strLoading As String = ""
    Private strReady As String = ""
    Private strSelectFundtoProceed As String = ""
    Private strError As String = ""
    Private strValidationFail As String = ""
    Private strMsgSave As String = ""
    Private strModeSave As String = ""
    Private strErrInExeCapModule As String = ""
    Private strMsgConfirmDelete As String = ""
    Private strDeleteConfirmation As String = ""
    Private StrCmdTranCode0 As String = ""
    Private StrCmdTranCode1 As String = ""
    Private StrCmdTranCode3 As String = ""
    Private StrCmdTranTypeBuy As String = ""
    Private StrCmdTranTypeSell As String = ""
    Private StrCmdTOD As String = ""
    Private StrCmdTOM As String = ""
    Private StrCmdSPOT As String = ""

#End Region

#Region " UCRFXOrder "

    ''' <summary>
    ''' Sets every caption, column header and tooltip from MYLanguage, and copies message and combo
    ''' texts into the string fields. It must run after InitializeComponent because it writes to the
    ''' designer controls.
    ''' </summary>
    Private Sub ApplyUIText()
        GcHeaderFX.Text = MYLanguage.Hdr_CurrOrderScr
        gcOrderInfo.Text = MYLanguage.Hdr_OrderInfo
        gcRelatedInfo.Text = MYLanguage.Hdr_OrdRelatedInfo
        LblTradeDate.Text = MYLanguage.Lbl_TradeDate
        lblSettleDate.Text = MYLanguage.Lbl_SettlementDate
        lblCounterParty.Text = MYLanguage.Lbl_CounterParty
        lblCurrencyPair.Text = MYLanguage.Lbl_CurrencyPair
        lblBankBuySell.Text = MYLanguage.Lbl_BankBuySell
        lblWSAmt.Text = MYLanguage.Lbl_WSAmount
        lblExchRate.Text = MYLanguage.Lbl_ExchangeRate
        lblDealer.Text = MYLanguage.Lbl_Dealer
        lblDealNo.Text = MYLanguage.Lbl_GroupID
        lblTreasuryDealer.Text = MYLanguage.Lbl_TreasuryDealer
        lblStockCode.Text = MYLanguage.Lbl_StockCode

        ' GridColumn / 그리드 컬럼
        GcFund.Caption = MYLanguage.Col_Fund
        GcPCM.Caption = MYLanguage.Col_PCM
        GcRetailAmt.Caption = MYLanguage.Col_Amount
        GcRetailExRate.Caption = MYLanguage.Col_ExchangeRate
        GcRetailSettledAmt.Caption = MYLanguage.Col_SettleAmount
        GcRemarks.Caption = MYLanguage.Col_Remarks
        GcClientRegion.Caption = MYLanguage.Col_ClientRegion
        GcClientType.Caption = MYLanguage.Col_ClientType
        GcProfit.Caption = MYLanguage.Col_Profit
        GcInstructionID.Caption = MYLanguage.Col_InstructionID

        ' Buttons / 버튼
        btnClear.Text = MYLanguage.Btn_Clear
        btnInstruction.Text = MYLanguage.Btn_Instruction
        btnSave.Text = MYLanguage.Btn_Save
        btnCancel.Text = MYLanguage.Btn_Cancel
        btnList.Text = MYLanguage.Btn_List

        ' *********** Variables ****************************************************************************************************************
        strLoading = MYLanguage.Str_Loading
        strReady = MYLanguage.Str_Ready
        strSelectFundtoProceed = MYLanguage.Str_SelectFundtoProceed
        strReady = MYLanguage.Str_Ready
        strValidationFail = MYLanguage.Str_ValidationFail
        strErrInExeCapModule = MYLanguage.Str_ErrInExeCapModule
        strMsgSave = MYLanguage.Str_RecordSaved
        strModeSave = MYLanguage.Str_ModeSave
        strMsgConfirmDelete = MYLanguage.Stc_AreYouSureToDelete
        strDeleteConfirmation = MYLanguage.Str_DeleteConfirmation

        strScreenCleared = MYLanguage.Str_ScreenCleared
        hdrDone = MYLanguage.Hdr_Done
        ' ********* Combo box command *******************************************************************************************************

        StrCmdSPOT = MYLanguage.Str_SPOT
        StrCmdTOD = MYLanguage.Str_TOD
        StrCmdTOM = MYLanguage.Str_TOM

        ' In wholesale mode the side combo reads as bank buy/sell. Otherwise the label is the
        ' fixed "Buy|Sell:" text and only the item texts come from MYLanguage.
        If bWSFlag = True Then
            lblBankBuySell.Text = MYLanguage.Lbl_BankBuySell
            StrCmdTranTypeBuy = MYLanguage.Lbl_BankBuy
            StrCmdTranTypeSell = MYLanguage.Lbl_BankSell
        Else
            lblBankBuySell.Text = "Buy|Sell:"
            StrCmdTranTypeBuy = MYLanguage.Str_Buy
            StrCmdTranTypeSell = MYLanguage.Str_Sell
        End If
        StrCmdTranCode0 = MYLanguage.Str_InstructionReceived
        StrCmdTranCode1 = MYLanguage.str_OrderPlaced
        StrCmdTranCode3 = MYLanguage.str_AllStatus
        '*************************************************************************************************************************************
        ' Button tooltips / 버튼 툴팁
        btnClear.SuperTip = GetSuperTips(MYLanguage.Stt_List, MYLanguage.Stc_New)
        btnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_ClickToSave)
        btnInstruction.SuperTip = GetSuperTips(MYLanguage.Stt_Instruction, MYLanguage.Stc_Instruction)
        btnCancel.SuperTip = GetSuperTips(MYLanguage.Stt_Cancel, MYLanguage.Stc_CancelTransaction)
        btnList.SuperTip = GetSuperTips(MYLanguage.Stt_List, MYLanguage.Stc_List)
        dtpTradeDate.SuperTip = GetSuperTips(MYLanguage.Stt_TradeDate, MYLanguage.Stc_TradeDate)
        dtpSpotDate.SuperTip = GetSuperTips(MYLanguage.Stt_SettlementDate, MYLanguage.Stc_SettlementDate)
        cmbSettleType.SuperTip = GetSuperTips(MYLanguage.Stt_TypeSettleDate, MYLanguage.Stc_TypeSettleDate)
        cmbFI.SuperTip = GetSuperTips(MYLanguage.Stt_FinancialInstitution, MYLanguage.Stc_FinancialInstitution)
        cmbTranType1.SuperTip = GetSuperTips(MYLanguage.Stt_TransactionType, MYLanguage.Stc_TransactionType)
        cmbCurr1.SuperTip = GetSuperTips(MYLanguage.Stt_BuyCurrency, MYLanguage.Stc_CurrencyCode)
        CalcWSAmt1.SuperTip = GetSuperTips(MYLanguage.Stt_AmountTransfer, MYLanguage.Stc_AmountTransfer)
        CalcWSAmt2.SuperTip = GetSuperTips(MYLanguage.Stt_WSSettledValue, MYLanguage.Stc_WSSettledValueWithProfit)
        CalcWSRate.SuperTip = GetSuperTips(MYLanguage.Stt_WSExchaneRate, MYLanguage.Stc_WSExchaneRate)
        txtDealer.SuperTip = GetSuperTips(MYLanguage.Stt_TreasuryDealer, MYLanguage.Stc_TreasuryDealer)
    End Sub

    ''' <summary>
    ''' Order matters: controls are created first, then their text is set, then handlers are
    ''' attached. Validation arrays are filled before Init, so Init can already use them.
    ''' </summary>
    Public Sub New()
        Try
            InitializeComponent()
            ApplyUIText()

            ' Only cmbFI and cmbCurrPair get these handlers. The fund and representative cases in
            ' LoadCMB are reached only if other code routes those combos there.
            AddHandler cmbFI.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler cmbFI.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
            AddHandler cmbCurrPair.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler cmbCurrPair.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

            ' Pipe-separated column specs. Entries such as BuyAmt,Double,0 carry a type and a
            ' third value, while bare names such as Remarks carry neither. The string gives twelve
            ' columns in total.
            Dim strSqlAttibute As String = "qFundCode|BuyAmt,Double,0|OrderExchgRateRetail,Decimal,0|SellAmt,Double,0|Remarks|ClientRegion|ClientType|qRepresentativeID|WSProfit,decimal,0|qGroupID|qInstructionID|qCurTrnID"
            QuickDTColumn(DTFXOrder, strSqlAttibute)

            objValidate = New Object() {CalcWSRate, cmbCurr1, cmbCurrPair, cmbFI, cmbTranType1, dtpSpotDate, dtpTradeDate}
            ' Keeps the two wholesale amount editors apart from the general list.
            objValidateWS = New Object() {CalcWSAmt1, CalcWSAmt2}
            Call Init()

        Catch ex As Exception
            ' The exception is rethrown only when the policy handler returns True; otherwise it is
            ' swallowed here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Picks the lookup source by the combo's uppercased name, so the match ignores case. If the
    ''' control's own Name is empty it falls back to properties.name. Names not listed here load
    ''' nothing. v_sKey is passed to QuickCMBLoad so a typed value can guide the reload.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)

        Try
            Dim sControlName As String = v_ObjCmb.name
            If Len(sControlName) = 0 Then sControlName = v_ObjCmb.properties.name
            Select Case UCase(sControlName)
                Case "CMBREPRESENTATIVE"
                    QuickCMBLoad("REPRESENTATIVESDF", v_ObjCmb, v_sKey)
                Case "CMBFUNDCODE"
                    ' The user ID has each single quote doubled before it is put into the SQL
                    ' filter, so an ID like O'Neil becomes O''Neil and stays one string literal.
                    QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, " qFundCode IN (SELECT qFundCode  FROM dbo.fn_GetFundListByUser('" & Replace(SecurityManager.CurrentUser.U_ID, "'", "''") & "') AS Fund)")
                Case "CMBFI"
                    QuickCMBLoad("COUNTERPARTYSDF_FULL", v_ObjCmb, v_sKey)

                Case "CMBCURRPAIR"
                    QuickCMBLoad("CURRENCYPAIRSDF", v_ObjCmb, v_sKey)

            End Select


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' The combo arrow reloads the list each time and then opens the popup. The plus button opens
    ''' the currency pair setup dialog only for cmbCurrPair, so on cmbFI it does nothing.
    ''' </summary>
    Private Sub cmbControl_ButtonPressed(sender As Object, e As Controls.ButtonPressedEventArgs)

        Try

            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
                LoadCMB(sender)
                sender.ShowPopup()

            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Plus Then

                Select Case UCase(sender.Name)
                    Case "CMBCURRPAIR"
                        ' The dialog is modal and disposed on close. The pair list is not reloaded
                        ' here, so new pairs show on the next arrow press.
                        Using oForm As New FormCurrencyPairSdf
                            oForm.ShowDialog()
                        End Using
                End Select

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try


    End Sub

    ''' <summary>
    ''' Fires when the typed text matches no list item. The combo is reloaded with that text as the
    ''' key, and its popup is shown.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)

        Try
            ' In VB, comparing a string with Nothing treats Nothing as an empty string, so both
            ' empty and null text skip the reload.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub
    ''' <summary>
    ''' Runs after the constructor has finished, so the settings, text and table schema already
    ''' exist when the data loads.
    ''' </summary>
    Private Sub UcRCFX_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            LoadDataToComponent()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

#End Region

End Class
