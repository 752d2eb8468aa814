' Runs the deal entry screen for linked notes (DLN) and DCI deals, with a grid of per-fund rows
' under shared deal header fields. Field initializers load business dates and company settings
' from the utility service. The constructor then wires the combo handlers, groups controls into
' arrays used for role-based visibility, builds the grid's table schema from sCol and picks the
' derivative type. Initialize resets every input and rebinds a fresh DTLNK, UpdateLNKTran sends
' the grid rows and header values to the processing service and then calls Initialize, and
' HandleAppearance applies the bFO mode set by Set_Flag.
Imports DevExpress.XtraEditors.Controls
Imports FendarenServiceRef
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraCharts
Imports FendarenCommonLib.Data.SQLTable
Imports FendarenCommonLib.Data.Access
Imports System.ServiceModel
Imports System.Data.Common
Imports DevExpress.Utils
Imports DevExpress.XtraNavBar
Partial Public Class UCRDLNKDealEntry
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' These initializers run when each instance is created, before the constructor body, so every
    ''' new control makes these service calls once and keeps the values for its lifetime.
    ''' </summary>
    Dim dtBizDateCyc1 As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    Dim dtBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(1, 0)
    Dim sGlobalCurrency As String = FendarenServices.UtilityService.GetCompanySetting("GlobalCurrency")
    ''' <summary>
    ''' The country of the global currency is the calendar argument to every GetWorkDay call in this
    ''' class.
    ''' </summary>
    Dim sGlobalCountryCode As String = FendarenServices.UtilityService.GetDesc("qCountryID", "aaAAACurrencySdf", "qCurrencyCode", sGlobalCurrency, "")
    Dim dtNextBizDateCyc1 As Date = FendarenServices.UtilityService.GetWorkDay(dtBizDateCyc1, 1, sGlobalCountryCode)
    ''' <summary>
    ''' CBool on the setting text throws if the stored value cannot convert to Boolean, which makes
    ''' constructing the control fail.
    ''' </summary>
    Dim bWholeSale As Boolean = CBool(FendarenServices.UtilityService.GetCompanySetting("WholeSaleFlag"))
    Dim sBankAccNo As String = ""
    ''' <summary>
    ''' bFO defaults to True, so the front-office layout applies unless Set_Flag(False) is called;
    ''' the arrays are filled in the constructor.
    ''' </summary>
    Dim bFO As Boolean = True, objBO() As Object, objFO() As Object, objStock() As Object, objWS() As Object, objGrid() As Object, objWSGrid() As Object
    Dim dCurrentMktYield As Double = 0
    Dim DTLNK As New DataTable
    Dim sBaseCurr As String = "", sQuoteCurr As String = ""
    Dim bNew As Boolean = False
    Dim dTotalOrder As Double = 0.0
    Dim iCycle As Integer = 1
    Dim bSave As Boolean = False
    Dim sTrnCode As String = "LP"
    ''' <summary>
    ''' An empty value means the next save requests a new "PCL" run number; Initialize clears it so
    ''' each saved batch gets its own parcel ID.
    ''' </summary>
    Dim sParcelID As String = ""
    Dim bCoIslamicFlag As Boolean = CBool(FendarenServices.UtilityService.GetCompanySetting("CoIslamicFlag"))
    Dim bDisableDLN As Boolean = CBool(FendarenServices.UtilityService.GetCompanySetting("DisableDLNAtLNKScreen"))

    ''' <summary>
    ''' Only stores the flag; HandleAppearance must run afterwards for visibility to change.
    ''' </summary>
    Public Sub Set_Flag(ByVal v_bFO As Boolean)
        bFO = v_bFO
    End Sub

    Public Sub New()
        InitializeComponent()
        ' Runs after InitializeComponent because it writes to labels, columns and radio items that
        ' must already exist.
        ApplyUIText()
        ' All five lookup combos share the same two handlers, so any change there affects every
        ' one of them.
        AddHandler cmbCP.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbCP.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbBaseCurr.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbBaseCurr.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbCurrencyPair.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbCurrencyPair.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbSettCurr.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbSettCurr.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbUnderlyingAsset.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbUnderlyingAsset.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        ' Back-office controls: HandleAppearance shows these only when bFO is False.
        objBO = {btnReverse, lblPlaceAccDate, lblMatureAccDate, dtpPlaceAccDate, dtpMatAccDate, pcExpiry}
        objStock = {cmbBaseCurr, txtAltCurrency, cmbCP}
        objFO = {txtTreasuryDealer, lblTreasuryDealer}
        objWS = {}
        ' objWSGrid holds the same columns as objGrid plus gccYield and gccWSProfit, with
        ' gccExchgRate moved later in the order.
        objGrid = {gccFundCode, gccAmount, gccInvAmount, gccUnderlyingUnit, gccExchgRate, gccIntReceived, gccHandlingRate, gccHandlingFee, gccVetoErr}
        objWSGrid = {gccFundCode, gccAmount, gccInvAmount, gccUnderlyingUnit, gccYield, gccIntReceived, gccHandlingRate, gccHandlingFee, gccWSProfit, gccExchgRate, gccVetoErr}

        btnCancel.Visible = False
        ' Column list consumed by QuickDTColumn; entries are separated by "|" and some add a type
        ' and a value after commas, e.g. "PrincipalAmt,Double,0". Initialize reuses sCol to
        ' rebuild DTLNK, so a column added here appears in both places.
        sCol = "qFundCode|PrincipalAmt,Double,0|Yield,Double,0|qRepresentativeID|ClientType|IntReceived,Double,0|"
        sCol &= "ClientRegion|WSProfit,Double,0|qLnkTrnID|qInstructionID|Uploaded|EmailStatus|Status|UploadStatus|"
        sCol &= "AltCurUFV,Double,0|SettleAmount,Double,0|ExchgRateSF,Double,0|Veto,Boolean|VetoErr|" &
            "HandlingRate,Double,0|HandlingFee,Double,0"
        QuickDTColumn(DTLNK, sCol)
        DTLNK.TableName = "LNKTran"
        ' With the DisableDLN setting on, the type is locked to the second item (DCI); otherwise
        ' it starts on the first (DLN) and stays selectable. sDerType must match the selection
        ' because UpdateLNKTran uses it to choose which combos and rates to send.
        If bDisableDLN Then
            rdgLinkedType.SelectedIndex = 1
            sDerType = "DCI"
            rdgLinkedType.Enabled = False
        Else
            rdgLinkedType.SelectedIndex = 0
            sDerType = "DLN"
            rdgLinkedType.Enabled = True
        End If
    End Sub

    Private Sub ApplyUIText()
        With MainMdl.MYLanguage
            lblCP.Text = .Lbl_CounterParty
            lblBaseCurrency.Text = .Lbl_BaseCurrency
            lblAlternateCurrency.Text = .Lbl_AlternateCurrency
            lblTradeDate.Text = .Lbl_TradeDate
            lblMaturityDate.Text = .Lbl_MaturityDate
            lblExpiryDate.Text = .Lbl_ExpiryDate
            ' Start and settlement date share one label, joined by a backslash.
            lblStartSettleDate.Text = .Lbl_StartDate + "\" + .Lbl_SettlementDate
            lblPrincipalAmt.Text = .Lbl_TotPrincipalAmt
            lblRemarks.Text = .Lbl_Remarks

            lblPlaceAccDate.Text = .Lbl_PlacementAccDate
            lblMatureAccDate.Text = .Lbl_MaturityAccDate
            lblTenor.Text = .Lbl_TenorDays
            lblStrikePrice.Text = .Lbl_StrikePrice
            lblDealerName.Text = .Lbl_Dealer
            lblPipSpread.Text = .Stt_Spread + "/" + .Lbl_PipSpread
            lblCurrencyPair.Text = .Lbl_CurrencyPair
            lblTreasuryDealer.Text = .Lbl_TreasuryDealer
            lblYTBank.Text = .Lbl_YieldToBank
            lblUnderlyingAsset.Text = .Lbl_UnderlyingAsset
            lblSettleCurr.Text = .Lbl_SettleCurrency
            lblParticipateRate.Text = .Lbl_Multiplier
            lblExcelBasis.Text = .Lbl_ExcelBasis
            LblValCode.Text = .Lbl_ValuationCode
            lblLNPrice.Text = .Lbl_LNPrice
            lblExpiryRate.Text = .Lbl_ExpiryRate
            lblSpotRate.Text = .Lbl_SpotPrice
            lblMaturityProfit.Text = "Maturity Interest:"
            lblUnderlyingUnit.Text = "Underlying Unit:"
            LblTranType.Text = "Transaction Type:"
            chkFXConv.Text = "Received Underlying"

            btnClear.Text = .Btn_Clear
            btnReverse.Text = .Btn_BatchReversal
            btnSave.Text = .Btn_Save
            btnList.Text = .Btn_ListOnly
            btnCancel.Text = .Btn_Cancel
            btnListHolding.Text = .Btn_Holding
            btnInstruction.Text = .Btn_Instruction
            grpDCIDetails.Text = .Hdr_LNKDetails
            gbDateDetails.Text = .Hdr_DateSetting
            gbRateAmount.Text = .Col_Rate + " / " + .Col_Amount
            xtpDCI.Text = .Hdr_DCI
            xtpLinkedNote.Text = .Hdr_LinkedNote

            rdgLinkedType.Properties.Items(0).Description = .Hdr_LinkedNote
            rdgLinkedType.Properties.Items(1).Description = .Hdr_DCI

            rdgTranType.Properties.Items(0).Description = .Btn_NewEntry
            rdgTranType.Properties.Items(1).Description = "Maturity"

            btnClear.SuperTip = GetSuperTips(.Stt_Clear, .Stc_Clear)
            btnSave.SuperTip = GetSuperTips(.Stt_Save, .Stc_Save)
            btnReverse.SuperTip = GetSuperTips(.Stt_Reverse, .Stc_Reverse)
            btnList.SuperTip = GetSuperTips(.Stt_List, .Stc_List)
            btnCancel.SuperTip = GetSuperTips(.Btn_Cancel, .Stc_CancelTransaction)
            btnInstruction.SuperTip = GetSuperTips(.Stt_Instruction, .Stc_Instruction)
            cmbCP.SuperTip = GetSuperTips(.Stt_CounterParty, .Stc_CounterParty)
            dtpTradeDate.SuperTip = GetSuperTips(.Stt_TradeDate, .Stc_TradeDate)
            dtpStartSettleDate.SuperTip = GetSuperTips(.Stt_StartDate, .Stc_StartDate)
            dtpMaturityDate.SuperTip = GetSuperTips(.Stt_MaturityDate, .Stc_MaturityDate)
            dtpExpiryDate.SuperTip = GetSuperTips(.Stt_ExpiryDate, .Stc_ExpiryDate)
            cmbBaseCurr.SuperTip = GetSuperTips(.Stt_BaseCurrency, .Stc_BaseCurrency)
            txtAltCurrency.SuperTip = GetSuperTips(.Stt_AlternateCurrency, .Stc_AlternateCurrency)
            calcPrincipalAmt.SuperTip = GetSuperTips(.Stt_Amount, .Stc_Amount)
            calcYTBank.SuperTip = GetSuperTips(.Stt_YieldToBank, .Stc_YieldToBank)
            calcStrikePrice.SuperTip = GetSuperTips(.Stt_StrikePrice, .Stc_StrikePrice)
            txtTenor.SuperTip = GetSuperTips(.Stt_Tenor, .Stc_TenorDays)
            txtStockCode.SuperTip = GetSuperTips(.Str_StockCode, .Str_StockCode)
            cmbCurrencyPair.SuperTip = GetSuperTips(.Stt_CurrencyPair, .Stc_CurrencyPair)
            txtTreasuryDealer.SuperTip = GetSuperTips(.Stt_TreasuryDealer, .Stc_TreasuryDealer)
            txtValCode.SuperTip = GetSuperTips(.Stt_ValCode, .Stc_ValCode)
            calcLNPrice.SuperTip = GetSuperTips(.Stt_LNPrice, .Stc_LNPrice)
            cmbExcelBasis.SuperTip = GetSuperTips(.Stt_ExcelBasis, .Stc_ExcelBasis)
            calcSpotPrice.SuperTip = GetSuperTips(.Stt_SpotPrice, .Stc_SpotPrice)
            calcExpiryRate.SuperTip = GetSuperTips(.Stt_ExpiryRate, .Stc_ExpiryRate)
            btnRefresh.SuperTip = GetSuperTips("Refresh Veto Check", "Click to Refresh Veto Checking")

            ' Both branches set the same fund code, fund name and stock label; only the gccYield
            ' caption differs between wholesale and other companies.
            If bWholeSale Then
                sFundClientCode = .Col_FundCode
                sFundClientName = .Lbl_FundName
                lblStockCode.Text = MYLanguage.Lbl_StockCode
                gccYield.Caption = .Col_YieldToClient
            Else
                sFundClientCode = .Col_FundCode
                sFundClientName = .Lbl_FundName
                lblStockCode.Text = MYLanguage.Lbl_StockCode
                gccYield.Caption = .Col_Yield
            End If

            gccAmount.Caption = .Col_PrincipalAmt
            gccWSProfit.Caption = "Commission"
            gccRepresentative.Caption = .Col_PCM
            gccClientRegion.Caption = .Col_Penang
            gccClientType.Caption = .Col_TempatanAsing
            gccInstructionID.Caption = .Col_InstructionID
            gccLnkTrnID.Caption = .Col_TranID

            gccUploaded.Caption = .Col_Status
            gccEmailStatus.Caption = .Col_EmailStatus
            gccStatus.Caption = .Col_Status
            gccUploadStatus.Caption = .Col_Uploaded

            ' Reads sFundClientCode assigned in the If block above, so that block must come first.
            gccFundCode.Caption = sFundClientCode
            gccInvAmount.Caption = .Stt_InvAmount
            gccUnderlyingUnit.Caption = .Stt_UnderlyingUnit
            gccExchgRate.Caption = MYLanguage.Col_ExchangeRate
            gccVetoErr.Caption = MYLanguage.Col_Veto
            gccHandlingRate.Caption = "Handling Rate"
            gccHandlingFee.Caption = "Handling Fee"

            ' The Islamic company flag switches the interest wording to profit wording on both the
            ' grid column and the maturity label.
            If bCoIslamicFlag Then
                gccIntReceived.Caption = "Profit Received"
                lblMaturityProfit.Text = "Maturity Profit:"
            Else
                gccIntReceived.Caption = .Col_InterestReceived
                lblMaturityProfit.Text = "Maturity Interest:"
            End If

            ' Localized status words are kept in fields so later code can compare or display them
            ' without going back to the language object.
            sPending = .Col_Pending
            sUploaded = .Col_Uploaded
            sFailed = .Col_Failed

        End With
    End Sub

    ''' <summary>
    ''' Restores the screen to a blank new deal. It is called after each successful save, so
    ''' anything it misses would carry over into the next deal.
    ''' </summary>
    Private Sub Initialize()
        iCycle = 1
        rdgTranType.SelectedIndex = 0
        dtpTradeDate.EditValue = dtBizDateCyc1

        dtpMatAccDate.EditValue = dtBizDateCyc1
        ' dtBizDate is forced back to the cycle 1 business date, discarding any other cycle's
        ' date.
        dtBizDate = dtBizDateCyc1
        ' Start/settle is trade date +2 from GetWorkDay, maturity and maturity accounting date
        ' start equal to it, and expiry is maturity -2. The later date fields are therefore
        ' derived from the earlier ones, and these lines must keep this order.
        dtpStartSettleDate.EditValue = FendarenServices.UtilityService.GetWorkDay(dtpTradeDate.EditValue, 2, sGlobalCountryCode)
        dtpMaturityDate.EditValue = dtpStartSettleDate.EditValue
        dtpMatAccDate.EditValue = dtpStartSettleDate.EditValue

        dtpExpiryDate.EditValue = FendarenServices.UtilityService.GetWorkDay(dtpMaturityDate.EditValue, -2, sGlobalCountryCode)
        dtpPlaceAccDate.EditValue = dtBizDateCyc1

        txtAltCurrency.Text = ""
        cmbBaseCurr.SetMyValue("")
        cmbCP.SetMyValue("")
        cmbCurrencyPair.SetMyValue("")
        cmbSettCurr.SetMyValue("")
        cmbUnderlyingAsset.SetMyValue("")
        cmbExcelBasis.SelectedIndex = -1
        calcYTBank.Value = 0.0
        calcPrincipalAmt.Value = 0.0
        calcStrikePrice.Value = 0.0
        calcPipSpread.Value = 0.0
        calcSpotPrice.Value = 0.0
        ' The multiplier and LN price default to 1 rather than 0; for DCI, UpdateLNKTran sends 1
        ' as the multiplier regardless of this field.
        calcParticipateRate.Value = 1
        calcLNPrice.Value = 1
        calcExpiryRate.Value = 0.0
        chkFXConv.Checked = False
        calcIntAmount.Value = 0.0
        calcUnderlyingUnit.Value = 0.0
        lblDealIDDesc.Text = ""
        txtStockCode.Text = ""

        txtTenor.Text = ""
        mmRemarks.Text = ""
        txtPrincipalCurr.Text = ""
        txtTreasuryDealer.Text = ""
        lblDealerDesc.Text = SecurityManager.CurrentUser.FirstName + " " + SecurityManager.CurrentUser.LastName

        grpDCIDetails.Text = MYLanguage.Hdr_LNKDetails
        ' A new DataTable replaces the old one instead of clearing it. Setting DataSource to
        ' Nothing before rebinding makes the grid drop its binding to the old table.
        DTLNK = New DataTable
        QuickDTColumn(DTLNK, sCol)
        DTLNK.TableName = "LNKTran"

        gcLNKDeal.DataSource = Nothing
        gcLNKDeal.DataSource = DTLNK
        ' Status columns are hidden for a fresh entry.
        gccUploadStatus.Visible = False
        gccUploaded.Visible = False
        gccEmailStatus.Visible = False
        gccStatus.Visible = False

        gccAmount.FieldName = "PrincipalAmt"
        gccYield.FieldName = "Yield"
        LoadCMB(cmbFundCode, Nothing)
        ' Adds one empty row so the user can start typing fund lines straight away.
        AddNewGridRow()
        gvLNKDeal.BestFitColumns()
        ' Tenor is recalculated only after the date editors hold their new values.
        CalcTenor()
        sTrnID = ""
        sBaseCurr = ""
        sQuoteCurr = ""
        sParcelID = ""
        RemoveControlError()
        btnCancel.Enabled = False
        ' Marks the screen as a new, unsaved deal; sTrnID, the currencies and the parcel ID are
        ' cleared above for the same reason.
        bNew = True

        bSave = False
    End Sub

    ''' <summary>
    ''' Uses late binding through Object, so each element must expose Enabled, and BackColor when
    ''' ov_bChangeColor is True; otherwise a MissingMemberException is raised at run time. Colour
    ''' changes only when the optional flag is set.
    ''' </summary>
    Private Sub CtrlEnable(ByVal v_objCtrl As Object(), ByVal v_bEnable As Boolean, Optional ByVal ov_bChangeColor As Boolean = False)
        For Each ctl In v_objCtrl
            ctl.enabled = v_bEnable
            If ov_bChangeColor Then
                If Not v_bEnable Then ctl.backcolor = Color.WhiteSmoke Else ctl.backcolor = Color.LightGoldenrodYellow
            End If
        Next
    End Sub

    ''' <summary>
    ''' Each element needs a Properties.ReadOnly member, as DevExpress editors have. Unlike
    ''' CtrlEnable, this always recolours: WhiteSmoke for read-only and LightGoldenrodYellow for
    ''' editable.
    ''' </summary>
    Private Sub CtrlReadOnly(ByVal v_objCtrl As Object(), ByVal v_bReadOnly As Boolean)
        For Each ctl In v_objCtrl
            ctl.properties.readonly = v_bReadOnly
            If v_bReadOnly Then ctl.backcolor = Color.WhiteSmoke Else ctl.backcolor = Color.LightGoldenrodYellow
        Next
    End Sub


    Private Sub UpdateLNKTran()
        Try
            Dim sMsg As String
            ' Takes the table back from the grid so rows edited there are what gets sent.
            DTLNK = gcLNKDeal.DataSource
            ' AcceptChanges marks every row Unchanged and removes rows flagged Deleted before the
            ' table is handed to the service.
            DTLNK.AcceptChanges()
            If sParcelID = "" Then sParcelID = FendarenServices.UtilityService.GetFendarenRunNo("PCL")
            ' The DCI/DLN choice swaps three arguments. DCI sends the base currency, a multiplier
            ' of 1 and the currency pair, while DLN sends the settlement currency,
            ' calcParticipateRate and the underlying asset. IIf evaluates both branches, so both
            ' sets of controls are read every time.
            FendarenServices.ProcessingService.LNKEvent(DTLNK, sParcelID, sTrnCode, txtStockCode.Text,
             dtpTradeDate.EditValue, dtpMaturityDate.EditValue, dtpStartSettleDate.EditValue, dtpExpiryDate.EditValue,
                cmbCP.Text, IIf(sDerType = "DCI", cmbBaseCurr.EditValue, cmbSettCurr.EditValue), cmbCurrencyPair.Text, calcYTBank.Value,
                mmRemarks.Text, False, False, calcStrikePrice.Value, calcSpotPrice.Value, dtpPlaceAccDate.EditValue,
                dtpMatAccDate.EditValue, calcExpiryRate.Value, IIf(sDerType = "DCI", 1, calcParticipateRate.Value),
            IIf(sDerType = "DCI", cmbCurrencyPair.EditValue, cmbUnderlyingAsset.EditValue), cmbExcelBasis.SelectedIndex,
            txtValCode.Text, sDerType, calcLNPrice.Value, sMsg, chkFXConv.Checked)

            ' Whatever sMsg holds after the service call is shown; the screen resets only on this
            ' success path.
            XtraMessageBox.Show(sMsg, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Initialize()
        Catch ex As Exception
            ' When the exception policy returns True the exception is rethrown; either way
            ' Initialize is skipped and the user's input stays on screen.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' If either input is blank, r_sCustodianCode is left as the caller passed it and the fee is 0.
    ''' Otherwise the currency's country selects the fund's custodian row, and when no code is found
    ''' (empty or "0") the fund's own qCPCode is used. The fee from the failed lookup is kept in
    ''' that case.
    ''' </summary>
    Private Sub GetCustodian(ByVal v_sFundCode As String, ByVal v_sCurrencyCode As String, ByRef r_sCustodianCode As String, ByRef r_dCustodianFee As Double)
        Dim sCoutryCode As String
        r_dCustodianFee = 0
        If Trim(v_sFundCode) <> "" And Trim(v_sCurrencyCode) <> "" Then
            sCoutryCode = FendarenServices.UtilityService.GetDesc("qCountryID", "aaAAACurrencySdf", "qCurrencyCode", v_sCurrencyCode, "")
            ' Apostrophes in the country code are doubled because the value is spliced into the
            ' extra SQL filter text.
            r_sCustodianCode = FendarenServices.UtilityService.GetDesc("qCPCode", "aaAAACustodianSdf", "qFundCode", v_sFundCode, " AND qCountryID ='" & Replace(sCoutryCode, "'", "''") & "'")
            ' The GetDesc result is converted implicitly to Double, so a non-numeric result throws
            ' at this line.
            r_dCustodianFee = FendarenServices.UtilityService.GetDesc("TranFee", "aaAAACustodianSdf", "qFundCode", v_sFundCode, " AND qCountryID ='" & Replace(sCoutryCode, "'", "''") & "'")
            If r_sCustodianCode = "" Or r_sCustodianCode = "0" Then
                r_sCustodianCode = FendarenServices.UtilityService.GetDesc("qCPCode", "aaAAAFundSdf", "qFundCode", v_sFundCode, "")
            End If
        End If
    End Sub

    ''' <summary>
    ''' bReadOnly is simply Not bFO, so the front-office and back-office groups are never visible
    ''' together. objStock, objWS and the grid column arrays are not touched here.
    ''' </summary>
    Private Sub HandleAppearance()
        Dim bReadOnly As Boolean
        If bFO Then bReadOnly = False Else bReadOnly = True
        Dim ctrlFO As Object
        For Each ctrlFO In objFO
            ctrlFO.visible = bFO
        Next
        Dim ctrlBO As Object
        For Each ctrlBO In objBO
            ctrlBO.visible = bReadOnly
        Next

    End Sub

End Class
