' A user control for entering a foreign-exchange order: a fund, a counterparty bank account, a
' currency pair, and wholesale and retail amounts and rates. Lookup combos start with no data and
' load it when their button is pressed or text is typed. Choosing a fund fetches its payment
' entities into shared fields, and those fields then scope the counterparty account lookup.
' LostFocus handlers derive the rate from the two amounts or the second amount from the rate, and
' in wholesale mode a profit field shows retail minus wholesale. Save builds one row in
' PlacementDT, and UploadCurOrdTrn sends it to the derivative service and resets the form through
' Init.
Imports FendarenServiceRef
Imports FendarenControls
Imports DevExpress.XtraEditors.Controls

Public Class UcRPFXForward


    'Common Variables
    Dim sEntityPayment As String = ""  'BankAccountDB-PaymentEntity
    Dim sStockCode As String
    ''' <summary>
    ''' Both business dates are read once, when the control is constructed, so they do not follow
    ''' later changes; Init asks the service again for the trade and spot dates it sets.
    ''' </summary>
    Dim dtBoBizDateCycle1 As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    Dim dtBoBizDateCycle2 As Date = FendarenServices.UtilityService.GetBoBizDate(1, 0)
    ''' <summary>
    ''' Read once per control instance. It decides in Init whether the wholesale and profit panels
    ''' are shown, whether Thousand_Separator zeroes the wholesale rate, and whether
    ''' CalculateProfit_EditValueChanged does anything.
    ''' </summary>
    Dim bWSFlag As Boolean = CBool(FendarenServices.UtilityService.GetCompanySetting("WholeSaleFlag"))
    Dim sGlobalCurrency As String = FendarenServices.UtilityService.GetCompanySetting("GlobalCurrency")
    Dim sPaymentEntityType As Object = FendarenServices.UtilityService.GetCompanySetting("PaymentEntity")
    ''' <summary>
    ''' Holds the order row built by the last save until it is uploaded; it is cleared at the start
    ''' of each save with the box checked and after each upload.
    ''' </summary>
    Dim PlacementDT As New RS_RadarDerivative.DsProDevFo.FoCurOrderTrnDataTable
    ''' <summary>
    ''' Created empty by btnEdit_Click before the order dialog opens; if it still has no rows after
    ''' the dialog closes, the form is reset.
    ''' </summary>
    Dim DTGrid As DataTable
    ''' <summary>
    ''' Filled together with sEntityPayment by getPaymentEntity from the selected fund's record, and
    ''' passed as the "for" argument of the three-column counterparty lookup.
    ''' </summary>
    Dim sEntityPaymentFor As String = "" 'SDF Transaction-PaymentEntityFor


    ''' <summary>
    ''' Localized texts filled by ApplyUIText; strSelectFundtoProceed, strError, strValidationFail
    ''' and strMsgHdrDataValidationFail are used by the message boxes in this control.
    ''' </summary>
    Public strLoading As String = ""
    Public strReady As String = ""
    Public strSelectFundtoProceed As String = ""
    Public strError As String = ""
    Public strMsgHdrDataValidationFail As String = ""
    Public strValidationFail As String = ""
    Public strMsgSave As String = ""
    Public strModeSave As String = ""
    Public strErrInExeCapModule As String = ""
    ''' <summary>
    ''' Must run after InitializeComponent because it writes to designer controls. It assumes
    ''' rgTransaction has at least two items, at indexes 0 and 1. rgTransaction_SelectedIndexChanged
    ''' later overwrites the lblCur1 and lblCur2 captions with fixed English text.
    ''' </summary>
    Private Sub ApplyUIText()
        ' Form Header
        GcHeaderFX.Text = MYLanguage.Str_HeaderForeignExchange
        ' Labels
        LblTradeDate.Text = MYLanguage.Lbl_TradeDate
        lblSettleDate.Text = MYLanguage.Lbl_SettlementDate
        lblClientCode.Text = MYLanguage.Lbl_ClientCode
        lblCounterParty.Text = MYLanguage.Lbl_CounterParty
        lblBankBuySell.Text = MYLanguage.Lbl_BankBuySell
        lblWSSettleValue.Text = MYLanguage.Lbl_WSSettledValue
        lblCur1.Text = MYLanguage.Lbl_BankBuy
        lblCur2.Text = MYLanguage.Lbl_BankSell
        lblExchRate.Text = MYLanguage.Lbl_ExchangeRate
        lblStockCode.Text = MYLanguage.Lbl_StockCode
        lblRemarks.Text = MYLanguage.Lbl_Remarks

        ' Checkboxes
        chkForward.Text = MYLanguage.Hdr_ForwardFutures
        chkSaveToOrder.Text = MYLanguage.Str_SaveToOrder

        ' Buttons
        btnNew.Text = MYLanguage.Btn_New
        btnSave.Text = MYLanguage.Btn_Save
        btnEdit.Text = MYLanguage.Btn_EditS

        ' Status bar texts
        strLoading = MYLanguage.Str_Loading
        strReady = MYLanguage.Str_Ready
        strSelectFundtoProceed = MYLanguage.Str_SelectFundtoProceed
        strReady = MYLanguage.Str_Ready

        ' Validation / error messages
        strMsgHdrDataValidationFail = MYLanguage.Str_MsgHdrDataValidationFail
        strValidationFail = MYLanguage.Str_ValidationFail
        strErrInExeCapModule = MYLanguage.Str_ErrInExeCapModule
        strMsgSave = MYLanguage.Str_RecordSaved
        strModeSave = MYLanguage.Str_ModeSave

        ' Radio group items
        rgTransaction.Properties.Items(0).Description = MYLanguage.Str_Buy
        rgTransaction.Properties.Items(1).Description = MYLanguage.Str_Sell

        ' Tooltips
        btnNew.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_New, MYLanguage.Stc_New)
        btnSave.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
        btnEdit.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Edit, MYLanguage.Stc_Edit)
        dtpTradeDate.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_TradeDate, MYLanguage.Stc_TradeDate)
        cmbCurr1.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_BuyCurrency, MYLanguage.Stc_CurrencyCode)
        cmbCurr2.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_SellCurrency, MYLanguage.Stc_CurrencyCode)
    End Sub

    Sub New()

        ' This call is required by the Windows Form Designer.
        Try
            InitializeComponent()
            ApplyUIText()

            ' The three lookup combos share one ButtonPressed handler and one ProcessNewValue
            ' handler; LoadCMB tells them apart by control name.
            AddHandler cmbFundCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler cmbFundCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

            AddHandler cmbCurr1.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler cmbCurr1.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

            AddHandler cmbCurr2.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler cmbCurr2.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

            ' A change to the retail rate or to the second retail amount re-rounds every amount
            ' and rate through Thousand_Separator.
            AddHandler CalcRetailRate.EditValueChanged, AddressOf cmbControl_EditValueChanged
            AddHandler CalcRetailAmt2.EditValueChanged, AddressOf cmbControl_EditValueChanged
        Catch ex As Exception
            ' This pattern repeats in each handler. The exception goes to the "PresentationPolicy"
            ' handler and is rethrown only when the policy returns True; otherwise it is swallowed
            ' and the method returns normally.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The control is late-bound as Object. The method picks the lookup source from the control's
    ''' upper-cased name and falls back to Properties.Name when Name is empty. A name that matches
    ''' no case does nothing. v_sKey is the filter text; it is Nothing when the list is opened by a
    ''' button.
    ''' </summary>
    Private Sub LoadCMB(v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)
        Try
            Dim sControlName As String = v_ObjCmb.name
            If Len(sControlName) = 0 Then
                sControlName = v_ObjCmb.properties.name
            End If

            Select Case UCase(sControlName)
                Case "CMBFUNDCODE"
                    Call ModClientUtility.QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey)
                Case "CMBCURR1", "CMBCURR2"
                    ' The two pipe-separated strings pair up by position: field qCurrencyCode gets
                    ' the caption "Currency Code", and CurrencyName gets "Currency Name".
                    Call ModClientUtility.QuickCMBLoad("CURRENCYSDF", v_ObjCmb, v_sKey, , "qCurrencyCode|CurrencyName", "Currency Code|Currency Name")
                Case Else
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
    Private Sub cmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Both branches do the same thing, so a button of any kind reloads the list from the
            ' service before the popup opens.
            If e.Button.Kind = ButtonPredefines.Ellipsis Then
                Call LoadCMB(sender)
                sender.ShowPopup()
            Else
                Call LoadCMB(sender)
                sender.ShowPopup()

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Typed text that is not in the list is used as the key to reload a filtered list. In Visual
    ''' Basic, comparing a string with Nothing treats Nothing as "", so empty text skips the reload.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.Text <> Nothing Then
                Call LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub UcRPFXForward_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' LoadDataToComponent runs first and clears the combo data sources, so the lists hold
            ' data only after a lookup is triggered; Init then sets the field defaults.
            Call LoadDataToComponent()
            Call Init()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Sub LoadDataToComponent()
        Try
            cmbCurr1.Properties.DataSource = Nothing
            cmbCurr2.Properties.DataSource = Nothing
            cmbFundCode.Properties.DataSource = Nothing

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Resets every input to its default. It is called on load, by the New button, after a
    ''' successful upload, and when the edit dialog leaves DTGrid empty. txtCurr becomes "CUR", the
    ''' fixed first segment of the stock code built at save.
    ''' </summary>
    Sub Init()
        Try
            dtpTradeDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(0, 0)
            dtpSpotDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(0, 0)

            cmbFundCode.EditValue = ""

            cmbCurr1.EditValue = ""
            cmbCurr2.EditValue = ""

            txtCurr.Text = "CUR"
            txtCurr1.Text = ""
            txtCurr2.Text = ""
            txtCshCP.Text = ""

            CalcWSAmt1.Value = 0
            CalcWSAmt2.Value = 0
            CalcWSRate.Value = 0

            CalcRetailAmt1.Value = 0
            CalcRetailAmt2.Value = 0
            CalcRetailRate.Value = 0

            rgTransaction.SelectedIndex = 0
            cmbFI.EditValue = ""
            rtbRemarks.Text = ""
            chkForward.CheckState = CheckState.Unchecked
            picError.Visible = False


            ' Outside wholesale mode, the wholesale and profit panels are hidden and the retail
            ' panel moves up to (5, 158). In wholesale mode its designer position is kept.
            If bWSFlag = True Then
                pcWSAmt.Visible = True
                pcProfit.Visible = True
            Else
                pcWSAmt.Visible = False
                pcProfit.Visible = False
                pcRetail.Location = New System.Drawing.Point(5, 158)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Fills cmbFI with counterparty bank accounts in three columns. The payment entity values used
    ''' in the query are the arguments passed in, not the fields refreshed by the getPaymentEntity
    ''' call above.
    ''' </summary>
    Private Sub LoadcmbFI3Col(ByVal v_ObjCtrl As Object, ByVal v_sBankCode As String, ByVal v_sPaymentEntity As String, ByVal v_sPaymentEntityFor As String, ByVal v_sTop As String)
        Try
            If Not cmbFundCode.EditValue = "" Then
                If sEntityPayment = "" Then
                    Call getPaymentEntity()
                End If
            End If

            Dim SdfRows As RS_SDFAccounting.dsSDFAccounting.paaAAABankAccSdfLookupByPaymentEntityDataTable = FendarenServices.SDFAccoutingService.GetBankAccLookupByPaymentEntity("%%", v_sPaymentEntity, v_sPaymentEntityFor, v_sTop)
            ' When the lookup returns no rows, the control keeps its previous columns and data
            ' source, and no popup opens.
            If SdfRows.Rows.Count > 0 Then
                v_ObjCtrl.Properties.Columns.Clear()
                v_ObjCtrl.Properties.Columns.Add(New LookUpColumnInfo("qCPCode", 100, "Counter Party"))
                v_ObjCtrl.Properties.Columns.Add(New LookUpColumnInfo("qBankAccNo", 200, "Account Number"))
                v_ObjCtrl.Properties.Columns.Add(New LookUpColumnInfo("PaymentEntity", 150, "Payment Entity"))

                ' The text shows the counterparty code and EditValue holds the account number.
                ' btnSave_Click stores cmbFI.Text as qCPCode, and cmbFI_EditValueChanged looks up
                ' its description by that text.
                v_ObjCtrl.Properties.DisplayMember = "qCPCode"
                v_ObjCtrl.Properties.ValueMember = "qBankAccNo"

                v_ObjCtrl.Properties.DataSource = SdfRows

                v_ObjCtrl.ShowPopup()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Two-column variant used when the company's payment entity setting is FUND. The typed text is
    ''' the bank code pattern and the fund code is the entity.
    ''' </summary>
    Private Sub LoadcmbFI2Col(ByVal v_ObjCtrl As Object, ByVal v_sBankCode As String, ByVal v_sPaymentEntity As String, ByVal v_sTop As String)
        Try

            If sEntityPayment = "" Then
                Call getPaymentEntity()
            End If
            ' Wraps the value for a pattern match, so fund "ABC" becomes "%ABC%".
            v_sPaymentEntity = "%" & v_sPaymentEntity & "%"
            Dim SdfRows As RS_SDFAccounting.dsSDFAccounting.paaAAABankAccSdfLookupByPaymentEntityDataTable
            ' With no separate "payment entity for", the fund pattern is passed for both.
            SdfRows = FendarenServices.SDFAccoutingService.GetBankAccLookupByPaymentEntity(v_sBankCode, v_sPaymentEntity, v_sPaymentEntity, v_sTop)
            If SdfRows.Rows.Count > 0 Then
                v_ObjCtrl.Properties.Columns.Clear()
                v_ObjCtrl.Properties.Columns.Add(New LookUpColumnInfo("qCPCode", 100, "Counter Party"))
                v_ObjCtrl.Properties.Columns.Add(New LookUpColumnInfo("qBankAccNo", 200, "Account Number"))

                v_ObjCtrl.Properties.DisplayMember = "qCPCode"
                v_ObjCtrl.Properties.ValueMember = "qBankAccNo"

                v_ObjCtrl.Properties.DataSource = SdfRows

                v_ObjCtrl.ShowPopup()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Only the ellipsis button opens the counterparty list, and only after a fund is chosen. The
    ''' payment entities are fetched again if either one is still blank.
    ''' </summary>
    Private Sub cmbFI_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles cmbFI.ButtonPressed
        Try
            If e.Button.Kind = ButtonPredefines.Ellipsis Then
                If cmbFundCode.EditValue = "" Then
                    MsgBox(strSelectFundtoProceed, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, strError)
                Else
                    If sEntityPayment = "" Or sEntityPaymentFor = "" Then
                        'For Out Cash Custodian - Custodian Details of SDF then Get the Payment entity 
                        Call getPaymentEntity()
                    End If
                    Call LoadcmbFI3Col(cmbFI, "%%", sEntityPayment, sEntityPaymentFor, "")
                End If
            End If


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' The PaymentEntity company setting is read again on each call and compared case-insensitively
    ''' with "FUND". "Top" is passed as the last lookup argument in both branches.
    ''' </summary>
    Private Sub cmbFI_ProcessNewValue(ByVal sender As Object, ByVal e As EventArgs) Handles cmbFI.ProcessNewValue
        Try
            If cmbFundCode.Text <> "" AndAlso cmbFI.Text <> "" Then
                If FendarenServices.UtilityService.GetCompanySetting("PaymentEntity").ToUpper = "FUND" Then
                    Call LoadcmbFI2Col(cmbFI, cmbFI.Text.ToString, Trim(cmbFundCode.Text), "Top")
                Else
                    Call LoadcmbFI3Col(cmbFI, cmbFI.Text.ToString, sEntityPayment, sEntityPaymentFor, "Top")
                End If
            End If


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Fills txtCshCP with the counterparty description looked up in aaCshCounterPartyPdf by the
    ''' displayed qCPCode. That text becomes the last segment of the stock code.
    ''' </summary>
    Private Sub cmbFI_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFI.EditValueChanged
        Try
            If cmbFI.EditValue = "" Then
                txtCshCP.EditValue = ""
            Else
                txtCshCP.EditValue = FendarenServices.UtilityService.GetDesc("CshCP", "aaCshCounterPartyPdf", "qCPCode", cmbFI.Text, "")
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#Region "DebitCredit Functions"
    ''' <summary>
    ''' Index 0 means cmbCurr1 is the bank-buy currency; index 1 swaps the labels and tooltips.
    ''' btnSave_Click uses the same index to map the two currency and amount fields to buy and sell.
    ''' </summary>
    Private Sub rgTransaction_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rgTransaction.SelectedIndexChanged
        Try
            If rgTransaction.SelectedIndex = 0 Then
                lblCur1.Text = "Bank Buy"
                lblCur2.Text = "Bank Sell"

                cmbCurr1.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_BuyCurrency, MYLanguage.Stc_CurrencyCode)
                cmbCurr2.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_SellCurrency, MYLanguage.Stc_CurrencyCode)
            End If

            If rgTransaction.SelectedIndex = 1 Then
                lblCur1.Text = "Bank Sell"
                lblCur2.Text = "Bank Buy"

                cmbCurr1.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_SellCurrency, MYLanguage.Stc_CurrencyCode)
                cmbCurr2.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_BuyCurrency, MYLanguage.Stc_CurrencyCode)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region

#Region "Retail WholeSale Logic"
    ''' <summary>
    ''' A new fund reloads its payment entities. Through getPaymentEntity this also clears the
    ''' chosen counterparty and the first wholesale amount.
    ''' </summary>
    Private Sub cmbFundCode_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFundCode.EditValueChanged
        Try
            If Not cmbFundCode.Text = "" Then

                Call getPaymentEntity()


            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Takes the first row returned for the fund code. If no row comes back, the indexing throws
    ''' and the exception goes to the policy, leaving the previous entity values in place.
    ''' </summary>
    Private Sub getPaymentEntity()
        Try
            Dim SdfRows As RS_SDFTran.dsSDFTran.aaAAAFundSdfRow
            SdfRows = FendarenServices.SDFTranService.GetFundByCode(CStr(cmbFundCode.EditValue))(0)

            sEntityPayment = SdfRows.PaymentEntityLoc
            sEntityPaymentFor = SdfRows.PaymentEntityFor
            cmbFI.Text = ""
            CalcWSAmt1.Value = 0
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
#End Region

#Region "Process Buttons"
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        Try
            Call Init()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        Try
            ' The dialog is modal, so the DTGrid check below runs only after it closes.
            Dim FrmCshOrder As New FormCshFOCurOrder
            DTGrid = New DataTable
            Cursor = Cursors.WaitCursor

            FrmCshOrder.Initialize()

            FrmCshOrder.ShowDialog()
            FrmCshOrder.Dispose()
            If DTGrid.Rows.Count = 0 Then
                Cursor = Cursors.Default
                Call Init()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' With chkSaveToOrder unchecked, no row is built and UploadCurOrdTrn only sends what
    ''' PlacementDT already holds; it is cleared after each upload, so normally nothing is sent.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            If chkSaveToOrder.Checked = True Then
                If Not ValidateEntry() Then
                    MsgBox(strValidationFail, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, strMsgHdrDataValidationFail)
                    Exit Sub
                End If
                PlacementDT.Rows.Clear()
                Dim FoCurOrderTrnRow As RS_RadarDerivative.DsProDevFo.FoCurOrderTrnRow = PlacementDT.NewFoCurOrderTrnRow
                Dim BuyCur, SellCur, BuyAmt, BuyRetailAmt, SellAmt, SellRetailAmt As String
                Dim sStockCode As String = ""
                ' Example: with Sell (index 1), cmbCurr1 EUR and cmbCurr2 USD, BuyCur is USD,
                ' SellCur is EUR, and the buy amounts come from the second amount fields.
                If rgTransaction.SelectedIndex = 0 Then
                    BuyCur = cmbCurr1.Text
                    SellCur = cmbCurr2.Text
                    BuyAmt = CalcWSAmt1.Text
                    BuyRetailAmt = CalcRetailAmt1.Text
                    SellAmt = CalcWSAmt2.Text
                    SellRetailAmt = CalcRetailAmt2.Text
                Else
                    BuyCur = cmbCurr2.Text
                    SellCur = cmbCurr1.Text
                    BuyAmt = CalcWSAmt2.Text
                    BuyRetailAmt = CalcRetailAmt2.Text
                    SellAmt = CalcWSAmt1.Text
                    SellRetailAmt = CalcRetailAmt1.Text
                End If

                ' The segments are joined with "*". With the sorted currencies EUR and USD and
                ' counterparty description "Alpha", the result is "CUR*EUR*USD*Alpha".
                sStockCode = txtCurr.Text & "*" & txtCurr1.Text & "*" & txtCurr2.Text & "*" & txtCshCP.Text
                FoCurOrderTrnRow = PlacementDT.NewFoCurOrderTrnRow
                ' The order ID is the next run number from the "CSH" sequence, taken once for each
                ' saved row.
                FoCurOrderTrnRow.qCurTrnID = FendarenServices.UtilityService.GetFendarenRunNo("CSH")
                FoCurOrderTrnRow.qFundCode = CStr(cmbFundCode.EditValue)
                FoCurOrderTrnRow.TradeDate = dtpTradeDate.EditValue
                FoCurOrderTrnRow.SettleDate = dtpSpotDate.EditValue
                ' Each order gets this same fixed fixing date; the rate fields and the amount
                ' texts are copied as they appear on screen.
                FoCurOrderTrnRow.FixingDate = "3000-Jan-01"
                FoCurOrderTrnRow.BuyCur = BuyCur
                FoCurOrderTrnRow.SellCur = SellCur
                FoCurOrderTrnRow.BuyWSAmt = BuyAmt
                FoCurOrderTrnRow.BuyRetailAmt = BuyRetailAmt
                FoCurOrderTrnRow.SellWSAmt = SellAmt
                FoCurOrderTrnRow.SellRetailAmt = SellRetailAmt
                FoCurOrderTrnRow.ExchgRateWS = CalcWSRate.Value
                FoCurOrderTrnRow.ExchgRateRetail = CalcRetailRate.Value
                FoCurOrderTrnRow.qCPCode = cmbFI.Text
                FoCurOrderTrnRow.qStockCode = sStockCode
                ' A new row starts as not uploaded ("F") with no error text. The dealer and key-in
                ' fields both get the current user and the service's system time.
                FoCurOrderTrnRow.Uploaded = "F"
                FoCurOrderTrnRow.ErrDesc = ""
                FoCurOrderTrnRow.DealerKeyInDate = FendarenServices.UtilityService.g_dtSysNow
                FoCurOrderTrnRow.DealerKeyInBy = SecurityManager.CurrentUser.U_ID
                FoCurOrderTrnRow.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                FoCurOrderTrnRow.KeyInBy = SecurityManager.CurrentUser.U_ID
                PlacementDT.AddFoCurOrderTrnRow(FoCurOrderTrnRow)
            End If

            Call UploadCurOrdTrn()


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Sends PlacementDT only when it holds rows, and clears the rows after the service call so a
    ''' second click does not resend them. If the service throws, the rows are kept and Init is not
    ''' called.
    ''' </summary>
    Private Sub UploadCurOrdTrn()
        Try
            If PlacementDT.Rows.Count > 0 Then
                FendarenServices.RadarDerivativeService.SaveFoCurrencyOrderTrn(PlacementDT)
                PlacementDT.Rows.Clear()
                MessageBox.Show(MYLanguage.Str_RecordSaved, MYLanguage.Str_Successful, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Call Init()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when every listed field has non-blank text. Converting a Date with CStr
    ''' never gives "", so the two date checks always pass; the inner test is always true because
    ''' the result was set to True at the start.
    ''' </summary>
    Private Function ValidateEntry() As Boolean
        Try
            ValidateEntry = True

            If Trim(CStr(dtpTradeDate.DateTime)) <> "" AndAlso _
               Trim(CStr(dtpSpotDate.DateTime)) <> "" AndAlso _
               Trim(cmbFundCode.Text) <> "" AndAlso _
               Trim(cmbFI.Text) <> "" AndAlso _
               Trim(CalcWSAmt1.Text) <> "" AndAlso _
               Trim(cmbCurr1.Text) <> "" AndAlso _
               Trim(cmbCurr2.Text) <> "" AndAlso _
               Trim(CalcRetailRate.Text) <> "" AndAlso _
               Trim(CalcRetailAmt2.Text) <> "" Then
                If (ValidateEntry = True) Then
                    Exit Function
                End If
            End If
            ValidateEntry = False
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function

#End Region

#Region "Calculation"
    ''' <summary>
    ''' Runs on clicks of many form controls and after retail edits. Each amount is rounded to 12
    ''' places and formatted to 2 decimals, and the result is assigned back, so 1234.5678 becomes
    ''' 1234.57. The rates keep 12 decimals.
    ''' </summary>
    Private Sub Thousand_Separator(ByVal sender As Object, ByVal e As System.EventArgs) Handles GcHeaderFX.Click, PanelControl4.Click, rgTransaction.Click, dtpSpotDate.Click, dtpTradeDate.Click, PanelControl1.Click, cmbFI.Click, cmbCurr1.Click, cmbCurr2.Click, cmbFundCode.Click
        Try
            CalcWSAmt1.Value = FormatNumber(Math.Round(CalcWSAmt1.Value, 12, MidpointRounding.AwayFromZero), 2)
            CalcWSAmt2.Value = FormatNumber(Math.Round(CalcWSAmt2.Value, 12, MidpointRounding.AwayFromZero), 2)
            CalcRetailAmt1.Value = FormatNumber(Math.Round(CalcRetailAmt1.Value, 12, MidpointRounding.AwayFromZero), 2)
            CalcRetailAmt2.Value = FormatNumber(Math.Round(CalcRetailAmt2.Value, 12, MidpointRounding.AwayFromZero), 2)
            CalcWSProfit.Value = FormatNumber(Math.Round(CalcWSProfit.Value, 12, MidpointRounding.AwayFromZero), 2)

            ' A blank retail rate is set to 0 before formatting. In wholesale mode the wholesale
            ' rate is zeroed as well.
            If CalcRetailRate.Text = "" Then
                CalcRetailRate.Text = 0
                If bWSFlag = True Then
                    CalcWSRate.Text = 0
                End If
            End If
            CalcRetailRate.Value = FormatNumber(Math.Round(CalcRetailRate.Value, 12, MidpointRounding.AwayFromZero), 12)
            CalcWSRate.Value = FormatNumber(Math.Round(CalcWSRate.Value, 12, MidpointRounding.AwayFromZero), 12)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub cmbControl_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Call Thousand_Separator(sender, e)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#Region "Retail Price"
    ''' <summary>
    ''' Retail pricing. Leaving the second amount sets rate = amount2 / amount1, so 4200 / 1000
    ''' gives 4.2. Leaving the rate sets amount2 = amount1 × rate. Both cases are skipped while
    ''' amount1 is 0, which prevents a division by zero; leaving amount1 changes nothing.
    ''' </summary>
    Private Sub CalcAmountFor_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalcRetailAmt1.LostFocus, CalcRetailAmt2.LostFocus, CalcRetailRate.LostFocus
        Try

            If sender.name = "CalcRetailAmt2" And CalcRetailAmt1.Value <> 0 Then
                CalcRetailRate.EditValue = CalcRetailAmt2.EditValue / CalcRetailAmt1.EditValue
            End If
            If sender.name = "CalcRetailRate" And CalcRetailAmt1.Value <> 0 Then
                CalcRetailAmt2.EditValue = CalcRetailAmt1.EditValue * CalcRetailRate.EditValue
            End If


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region

#Region "Whole Sale Price"
    ''' <summary>
    ''' Wholesale pricing. Leaving the first wholesale amount copies it to the first retail amount,
    ''' so both legs start from the same base. Leaving the second amount sets the rate, for example
    ''' 4150 / 1000 gives 4.15; leaving the rate recomputes the second amount. Both are guarded
    ''' against a zero first amount.
    ''' </summary>
    Private Sub CalcWS_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalcWSAmt1.LostFocus, CalcWSAmt2.LostFocus, CalcWSRate.LostFocus
        Try
            If sender.name = "CalcWSAmt1" Then
                CalcWSAmt1.EditValue = sender.value
                CalcRetailAmt1.EditValue = CalcWSAmt1.EditValue
            End If

            If sender.name = "CalcWSAmt2" And CalcWSAmt1.Value <> 0 Then
                CalcWSRate.EditValue = CalcWSAmt2.EditValue / CalcWSAmt1.EditValue
            End If

            If sender.name = "CalcWSRate" And CalcWSAmt1.EditValue <> 0 Then
                CalcWSAmt2.EditValue = CalcWSAmt1.EditValue * CalcWSRate.EditValue
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' In wholesale mode only, profit = retail amount2 − wholesale amount2, for example 4200 − 4150
    ''' = 50. A negative result turns the field salmon and shows picError. Unlike the other
    ''' handlers, this one has no exception policy wrapper.
    ''' </summary>
    Private Sub CalculateProfit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CalcRetailAmt2.EditValueChanged, CalcWSAmt2.EditValueChanged
        If bWSFlag = True Then
            CalcWSProfit.EditValue = CalcRetailAmt2.EditValue - CalcWSAmt2.EditValue

            If CalcWSProfit.Value < 0 Then
                CalcWSProfit.BackColor = Color.LightSalmon
                picError.Visible = True
            Else
                CalcWSProfit.BackColor = Color.LightGoldenrodYellow
                picError.Visible = False
            End If

        End If
    End Sub

#End Region

#Region "comboBox selection"
    ''' <summary>
    ''' When both currencies are chosen, the codes are sorted alphabetically, so the stock code does
    ''' not depend on which side is buy. For example, USD and EUR give EUR then USD. If either is
    ''' blank, the on-screen order is kept.
    ''' </summary>
    Private Sub cmbCurr_EditValueChanged(sender As Object, e As EventArgs) Handles cmbCurr1.EditValueChanged, cmbCurr2.EditValueChanged
        Try

            Dim myList As String() = New String() {cmbCurr1.Text, cmbCurr2.Text}

            If cmbCurr1.Text <> "" And cmbCurr2.Text <> "" Then
                Array.Sort(myList)
            End If

            ArrangeCurr(myList)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Writes the first and second entries into txtCurr1 and txtCurr2. The caller always passes a
    ''' two-element array.
    ''' </summary>
    Private Sub ArrangeCurr(ByVal myList As IEnumerable)
        Dim i As Integer = 0
        For Each de In myList
            i = i + 1
        Next
        txtCurr1.Text = myList(0)
        txtCurr2.Text = myList(1)

    End Sub


    ''' <summary>
    ''' The forward panel is visible only while the box is checked.
    ''' </summary>
    Private Sub chkForward_CheckedChanged(sender As Object, e As EventArgs) Handles chkForward.CheckedChanged
        If chkForward.Checked = True Then
            pcForward.Visible = True
        Else
            chkForward.Visible = True
            pcForward.Visible = False
        End If

    End Sub


#End Region


End Class
