' Sets up an FX deal entry control: it applies localized text, wires the lookup combos, defines
' the deal grid's table and resets the screen to a blank new deal. Field initializers run before
' the constructor body, so the business date and company settings (including bWSFlag) are already
' read when New calls ApplyUIText. New then wires handlers, groups controls into arrays, builds
' the DTFXDeal columns and calls Init. The Load event calls Init again and then
' LoadDataToComponent. Combo button presses and typed values on cmbFI and cmbCurrPair go through
' shared handlers to LoadCMB, which picks a data source by the control's name.
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenCommonLib
Imports FendarenControls
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_RadarDerivative.DsProDevFo

Partial Public Class UcRPFXDealEntry
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Copies localized strings onto headers, labels, grid captions, buttons and tooltips, and into
    ''' the message fields declared below. It must run after InitializeComponent so the controls
    ''' exist. Until it runs, those message fields hold the "" they were declared with.
    ''' </summary>
    Private Sub ApplyUIText()
        GcHeaderFX.Text = MYLanguage.Hdr_FXDealEntry
        gcOrderInfo.Text = MYLanguage.Hdr_FXDealEntryInfo
        gcRelatedInfo.Text = MYLanguage.Hdr_RelatedInformation
        grpUploadErrorList.Text = MYLanguage.Hdr_Error
        'Labels
        LblTradeDate.Text = MYLanguage.Lbl_TradeDate
        lblSettleDate.Text = MYLanguage.Lbl_SettlementDate
        lblCounterParty.Text = MYLanguage.Lbl_CounterParty
        lblCurrencyPair.Text = MYLanguage.Lbl_CurrencyPair
        lblWSAmt.Text = MYLanguage.Lbl_WSAmount
        lblExchRate.Text = MYLanguage.Lbl_ExchangeRate
        lblDealer.Text = MYLanguage.Lbl_Dealer
        lblDealNo.Text = MYLanguage.Lbl_GroupID
        lblTreasuryDealer.Text = MYLanguage.Lbl_TreasuryDealer
        lblStockCode.Text = MYLanguage.Lbl_StockCode
        'Grid Column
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
        GcCPCode.Caption = MYLanguage.Col_CounterParty
        GcCurrencyPair.Caption = MYLanguage.Col_CurrencyPair
        GcTrnCode.Caption = MYLanguage.Col_TranCode
        GcTradeDate.Caption = MYLanguage.Col_TradeDate
        GcSettleDate.Caption = MYLanguage.Col_SettleDate
        '++ Set Button's Text
        btnClear.Text = MYLanguage.Btn_Clear
        btnInstruction.Text = MYLanguage.Btn_Instruction
        btnSave.Text = MYLanguage.Btn_Save
        btnCancel.Text = MYLanguage.Btn_Cancel
        btnList.Text = MYLanguage.Btn_List
        btnReverse.Text = MYLanguage.Btn_BatchReversal
        btnImport.Text = MYLanguage.Btn_Import

        'strings
        strLoading = MYLanguage.Str_Loading
        strReady = MYLanguage.Str_Ready
        strSelectFundtoProceed = MYLanguage.Str_SelectFundtoProceed
        strMsgHdrDataValidationFail = MYLanguage.Str_ValidateFail
        strValidationFail = MYLanguage.Str_ValidationFail
        strErrInExeCapModule = MYLanguage.Str_ErrInExeCapModule
        strMsgSave = MYLanguage.Str_RecordSaved
        strModeSave = MYLanguage.Str_ModeSave
        strMsgConfirmDelete = MYLanguage.Stc_AreYouSureToDelete
        strConfirmDelete = MYLanguage.Str_DeleteConfirmation
        strScreenCleared = MYLanguage.Str_ScreenCleared
        hdrDone = MYLanguage.Hdr_Done
        StrCmdSPOT = MYLanguage.Str_SPOT
        StrCmdTOD = MYLanguage.Str_TOD
        StrCmdTOM = MYLanguage.Str_TOM
        strFailCreateStockSecurity = MYLanguage.Str_FailToCreateStockSecurity
        '++ Set CheckBox's Text
        chkAutoSettle.Text = MYLanguage.Stt_AutoSettle
        ' bWSFlag comes from the WholeSaleFlag company setting. It picks bank buy/sell wording or
        ' plain buy/sell wording; in the plain branch the label text is a fixed literal rather
        ' than a localized string.
        If bWSFlag Then
            lblBankBuySell.Text = MYLanguage.Lbl_BankBuySell
            ' These two strings become the items of cmbTranType1 when LoadDataToComponent runs, so
            ' the wording chosen here is what the user picks from.
            StrCmdTranTypeBuy = MYLanguage.Lbl_BankBuy
            StrCmdTranTypeSell = MYLanguage.Lbl_BankSell
        Else
            lblBankBuySell.Text = "Buy|Sell:"
            StrCmdTranTypeBuy = MYLanguage.Str_Buy
            StrCmdTranTypeSell = MYLanguage.Str_Sell
        End If
        StrCmdTranCode0 = MYLanguage.Str_InstructionReceived
        StrCmdTranCode1 = MYLanguage.str_OrderPlaced
        StrCmdTranCode2 = MYLanguage.str_OrderFilled
        StrCmdTranCode3 = MYLanguage.str_AllStatus
        'Set tool-tips messages
        btnClear.SuperTip = GetSuperTips(MYLanguage.Stt_Clear, MYLanguage.Stc_New)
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
        btnReverse.SuperTip = GetSuperTips(MYLanguage.Stt_BatchReversal, MYLanguage.Stc_BatchReversal)
    End Sub

    Public Sub New()
        Try
            InitializeComponent()
            ApplyUIText()
            ' Both combos share one pair of handlers; LoadCMB tells them apart by upper-cased
            ' control name.
            AddHandler cmbFI.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler cmbFI.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
            AddHandler cmbCurrPair.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler cmbCurrPair.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
            ' Controls and grid columns are gathered into arrays by role so they can be handled as
            ' groups. objAll holds every deal grid column plus the upload error group, and
            ' objNormal, objWS and objImport each hold a subset of objAll.
            objBO = New Object() {btnReverse, chkAutoSettle}
            objFO = New Object() {btnInstruction, btnCancel, lblDealNo, lblTreasuryDealer, txtTreasuryDealer, txtGroupID}
            objValidate = New Object() {CalcWSRate, cmbCurr1, cmbCurrPair, cmbFI, cmbTranType1, dtpSpotDate, dtpTradeDate}
            objValidateWS = New Object() {CalcWSAmt1, CalcWSAmt2}
            objAll = New Object() {GcFund, GcRetailAmt, GcRetailExRate, GcRetailSettledAmt, GcProfit, GcRemarks, GcClientRegion, GcClientType, GcPCM, GcInstructionID, GcCurOrdID, GcEventID, GcCPCode, GcCurrencyPair, GcTrnCode, GcTradeDate, GcSettleDate, grpUploadErrorList}
            objNormal = New Object() {GcFund, GcRetailAmt, GcRetailSettledAmt, GcRemarks}
            objWS = New Object() {GcPCM, GcFund, GcRetailAmt, GcRetailSettledAmt, GcProfit, GcRemarks, GcClientRegion, GcClientType, GcInstructionID}
            objImport = New Object() {GcFund, GcRetailAmt, GcRetailExRate, GcRetailSettledAmt, GcRemarks, GcTrnCode, GcTradeDate, GcSettleDate, GcCPCode, GcCurrencyPair}
            ' Pipe-separated column list for DTFXDeal, 18 entries. Bare entries are plain names,
            ' and entries such as "BuyAmt,Double,0" carry two extra comma parts. This has to come
            ' before Init, which clears DTFXDeal, binds it to the grid and adds a row.
            sCol = "qFundCode|BuyAmt,Double,0|ExchgRateRetail,double,0|SellAmt,Double,0|Remarks|ClientRegion|ClientType|qRepresentativeID|WSProfit,decimal,0|qGroupID|qInstructionID|qCurTrnID|qEventTrxID|qCPCode|CurrencyPair|qTrnCode|TradeDate|SettleDate"
            QuickDTColumn(DTFXDeal, sCol)
            Init()
            DTFRX.TableName = "FRXTran"
            ' pcExRate is shown in both branches; only pcWSAmt depends on the wholesale flag.
            If bWSFlag Then
                pcWSAmt.Visible = True
                pcExRate.Visible = True
            Else
                pcWSAmt.Visible = False
                pcExRate.Visible = True
            End If
        Catch ex As Exception
            ' With the Enterprise Library exception block, a True result from HandleException
            ' means the policy asks for a rethrow, so the original exception is rethrown. The same
            ' pattern closes every method here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Resolves the control's name, falling back to Properties.Name when Name is empty, and
    ''' upper-cases it so matching ignores case. A name with no Case does nothing. v_sKey carries
    ''' typed text as a lookup key; it is Nothing when the full list is wanted.
    ''' </summary>
    Private Sub LoadCMB(v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)
        Try
            Dim sNameObj As String = v_ObjCmb.Name
            If Len(sNameObj) = 0 Then sNameObj = v_ObjCmb.properties.name
            Dim sSelection As String = UCase(sNameObj)
            Dim dtCMB As DataTable
            Select Case sSelection
                Case "CMBFUNDCODE"
                    ' Funds are limited to those returned for the current user by the SQL
                    ' function. Single quotes in the user ID are doubled so the ID stays inside
                    ' its string literal; a user ID of O'Neil becomes O''Neil.
                    QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, " qFundCode IN (SELECT qFundCode  FROM dbo.fn_GetFundListByUser('" & Replace(SecurityManager.CurrentUser.U_ID, "'", "''") & "') AS Fund)", Nothing, Nothing, Nothing, 0, 0)
                Case "CMBFI"
                    ' cmbFI and cmbCPCode share one source, as do cmbCurrPair and cmbCurrencyPair.
                    ' Only the control name differs.
                    QuickCMBLoad("COUNTERPARTYSDF_FULL", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBREPRESENTATIVE"
                    QuickCMBLoad("REPRESENTATIVESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBCURRPAIR"
                    QuickCMBLoad("CURRENCYPAIRSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBCPCODE"
                    QuickCMBLoad("COUNTERPARTYSDF_FULL", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBCURRENCYPAIR"
                    QuickCMBLoad("CURRENCYPAIRSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBTRNCODE"
                    ' Transaction codes are restricted to XS and XP. The table is fetched through
                    ' GetLookUpData and then bound with SetCMB on the qTrnCode and TrnCode
                    ' columns.
                    dtCMB = FendarenServices.UtilityService.GetLookUpData("qTrnCode", "aaAAATransactionSDF", v_sKey, " qtrncode in ('XS','XP') ", Nothing, Nothing)
                    SetCMB(v_ObjCmb, dtCMB, "qTrnCode", "TrnCode", "100", 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' The combo button reloads the list from the server on each press and then opens the popup, so
    ''' the list reflects current data. The ellipsis button opens the currency pair form modally,
    ''' and only for cmbCurrPair. The combo is not reloaded after that dialog closes.
    ''' </summary>
    Private Sub cmbControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try

            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
                LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                Select Case UCase(sender.Name)
                    Case "CMBCURRPAIR"
                        Using frmCurrPair As New FormCurrencyPairSdf
                            frmCurrPair.ShowDialog()
                        End Using
                End Select
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Runs when the user types a value that is not in the list. VB compares a string with Nothing
    ''' as if it were "", so empty text is skipped. Otherwise the combo is reloaded using the typed
    ''' text as key and its popup is shown.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Init already ran in the constructor; running it again on Load resets the screen once the
    ''' control is sited.
    ''' </summary>
    Private Sub UcRCFX_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Init()
            LoadDataToComponent()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Sub LoadDataToComponent()

        Try

            ' Clearing these data sources leaves both combos empty until a button press or typed
            ' value loads them through LoadCMB.
            cmbFI.Properties.DataSource = Nothing
            cmbCurrPair.Properties.DataSource = Nothing

            ' Items are appended, not replaced; the only caller shown is the Load handler.
            cmbTranType1.Properties.Items.Add(StrCmdTranTypeBuy)
            cmbTranType1.Properties.Items.Add(StrCmdTranTypeSell)
            cmbSettleType.Properties.Items.Add(StrCmdTOD)
            cmbSettleType.Properties.Items.Add(StrCmdTOM)
            cmbSettleType.Properties.Items.Add(StrCmdSPOT)
            ' The dealer field defaults to the logged-in user's ID.
            txtDealer.Text = SecurityManager.CurrentUser.U_ID
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Read once when the instance is built, so every later Init resets both dates to this same
    ''' value. The arguments are passed through as given.
    ''' </summary>
    Dim dtBoBizDateCycle1 As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    Public Sub Init()
        Try


            ' Unbinding the grid first lets the table be cleared and rebound below without the
            ' grid reacting row by row.
            gcFxTrn.DataSource = Nothing
            sTrnID = ""
            dtpTradeDate.DateTime = dtBoBizDateCycle1
            cmbSettleType.EditValue = "" : dtpSpotDate.DateTime = dtBoBizDateCycle1
            ListBoxExcelUpload.Items.Clear()
            cmbFI.EditValue = "" : cmbFI.Text = ""
            cmbCurrPair.EditValue = "" : cmbCurrPair.Text = ""
            cmbCurr1.EditValue = "" : cmbCurr1.Text = ""
            cmbCurr2.EditValue = "" : cmbCurr2.Text = ""
            cmbTranType1.Text = "" : cmbTranType2.Text = ""
            cmbSettCurr.Text = "" : cmbTranType1.EditValue = ""
            cmbTranType2.EditValue = "" : txtTreasuryDealer.EditValue = ""
            txtGroupID.Text = ""
            ' ProductCode is "CUR" unless changed elsewhere.
            txtCurr.EditValue = ProductCode
            txtCurr1.EditValue = "" : txtCurr2.EditValue = "" : txtCshCP.EditValue = ""
            CalcWSAmt1.Value = 0
            CalcWSAmt2.Value = 0
            CalcWSRate.Value = 0
            ' A reset always means a new deal outside import mode, and ImportMode is told so
            ' straight away.
            bNew = True
            bImport = False
            ImportMode(bImport)
            ' The grid editor combos are filled eagerly here, unlike cmbFI and cmbCurrPair, which
            ' load on demand.
            LoadCMB(cmbFundCode)
            LoadCMB(cmbRepresentative)
            LoadCMB(cmbCPCode)
            LoadCMB(cmbCurrencyPair)
            LoadCMB(cmbTrnCode)

            cmbSettleType.Properties.ReadOnly = False
            ' Rows are cleared but the column schema built in the constructor is kept. The table
            ' is then rebound and one blank row is added for entry.
            DTFXDeal.Rows.Clear()
            gcFxTrn.DataSource = DTFXDeal
            AddNewGridRow()
            ' Auto-settle is reset to unchecked and hidden on every reset.
            chkAutoSettle.CheckState = CheckState.Unchecked
            chkAutoSettle.Visible = False

            RemoveControlError()
            btnCancel.Enabled = False

            ' Re-enables the header fields that define the deal so a fresh deal can be entered.
            cmbFI.Enabled = True
            cmbCurrPair.Enabled = True
            cmbTranType1.Enabled = True
            cmbCurr1.Enabled = True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Company settings are read during field initialization and converted implicitly to Integer
    ''' and Boolean. Because this runs before the constructor body, bWSFlag is set by the time
    ''' ApplyUIText reads it.
    ''' </summary>
    Dim RoundMultiple As Integer = FendarenServices.UtilityService.GetCompanySetting("RoundOptionCash")
    Dim bWSFlag As Boolean = FendarenServices.UtilityService.GetCompanySetting("WholeSaleFlag")
    Dim PlacementDT As New FoCurOrderTrnDataTable
    Dim strMsgConfirmDelete As String = ""
    Dim strConfirmDelete As String = ""
    Dim bNew As Boolean = True
    Dim DTTRN As New FoCurOrderTrnDataTable
    ''' <summary>
    ''' Backing table for gcFxTrn. Its columns come from sCol in the constructor, and Init clears
    ''' and rebinds it.
    ''' </summary>
    Dim DTFXDeal As New DataTable
    Dim strLoading As String = "", strReady As String = "", strSelectFundtoProceed As String = "", strError As String = ""
    Dim strMsgHdrDataValidationFail As String = ""
    Dim strValidationFail As String = ""
    Dim strMsgSave As String = ""
    Dim strModeSave As String = ""
    Dim strErrInExeCapModule As String = ""
    Dim strFailCreateStockSecurity As String = ""
    Dim StrCmdTranCode0 As String = "", StrCmdTranCode1 As String = "", StrCmdTranCode2 As String = "", _
        StrCmdTranCode3 As String = ""
    Dim StrCmdTranTypeBuy As String = ""
    Dim StrCmdTranTypeSell As String = "", StrCmdTOD As String = "", StrCmdTOM As String = "", StrCmdSPOT As String = ""

    ''' <summary>
    ''' ProductCode fills txtCurr in Init. sTrnID is cleared to "" on each Init.
    ''' </summary>
    Dim ProductCode As String = "CUR", bFO As Boolean = True, sTrnID As String = ""
    Dim DTFRX As New DataTable : Dim DTFRXEDIT As New DataTable

End Class
