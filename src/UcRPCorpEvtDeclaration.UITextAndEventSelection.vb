' Sets up the localized text for the corporate event declaration control and handles its first
' load and its lookup selections. ApplyUIText copies MYLanguage strings into labels, buttons,
' combo items, grid column captions and tooltips. The load handler clears bLiveMode before calling
' CheckStatus and InitUserControl. Event declaration IDs and stock codes are chosen from lists
' fetched from the transaction and equity services and bound into DevExpress lookup editors. The
' new-event checkbox switches the control between a fresh entry and normal editing, and each
' handler passes exceptions to the exception policy, rethrowing only when the policy asks.
Partial Class UcRPCorpEvtDeclaration
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Fills captions, list items and tooltips from MYLanguage so the control shows the current
    ''' language's text. The combo lists are cleared and rebuilt rather than appended, so running
    ''' this more than once does not duplicate choices.
    ''' </summary>
    Private Sub ApplyUIText()

        '================= MdiMain' Language handling=================================
        lblCurrentEntryMode.Text = MYLanguage.Lbl_CurrentEntryMode
        lblEvtDeclareID.Text = MYLanguage.Lbl_EventDeclareID
        ' When the company's CustodianFlag setting is on, these two date labels get fixed English
        ' wording instead of the language string. The setting's result is used directly as the If
        ' condition, so it must convert to Boolean.
        lblExeTradeDate.Text = If(FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("CustodianFlag"), "Entitlement Date:", MYLanguage.Lbl_ExeTradeDate)
        lblDeclarationDate.Text = If(FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("CustodianFlag"), "Exe Date:", MYLanguage.Lbl_DeclarationDate)
        lblExchange.Text = MYLanguage.Lbl_Exchange
        lblHoldingBasis.Text = MYLanguage.Lbl_HoldingBasis
        lblStockCode.Text = MYLanguage.Lbl_StockCode
        lblStockName.Text = MYLanguage.Lbl_StockName
        lblTransactionCode.Text = MYLanguage.Lbl_TransactionCode
        lblTranDescription.Text = MYLanguage.Lbl_TranDescription
        lblRightEntStockCode.Text = MYLanguage.Lbl_RightsEntStockCode
        lblRightEntStockName.Text = MYLanguage.Lbl_RightsEntStockName
        lblRightEntDesc.Text = MYLanguage.Lbl_RightsEntDesc
        lblExeConvPrice.Text = MYLanguage.Lbl_ExeConvPrice
        lblMaturityDate.Text = MYLanguage.Lbl_MaturityDate
        lblGrossDividendCents.Text = MYLanguage.Lbl_GrossDividendCents
        lblTaxExempDivCents.Text = MYLanguage.Lbl_TaxExempDividendCents
        lblTaxRateInPercent.Text = MYLanguage.Lbl_TaxRateInPercent
        lblOthDivFeeRate.Text = MYLanguage.Lbl_OthDivFeeRate
        lblRoundingOption.Text = MYLanguage.Lbl_RoundOption
        lblRoundingDecPoint.Text = MYLanguage.Lbl_RoundDecPoint
        lblRemarks.Text = MYLanguage.Lbl_Remarks
        lblAccountingDate.Text = MYLanguage.Lbl_AccountingDate
        lblReinvestPrice.Text = MYLanguage.Lbl_ReinvestPrice
        LblReinvestmentDate.Text = MYLanguage.Lbl_ReinvestDate
        LblSettleDate.Text = MYLanguage.Lbl_SettlementDate
        LblSettCurr.Text = MYLanguage.Lbl_SettleCurrency
        lblRegistrationMoney.Text = MYLanguage.Lbl_RegistrationMoney
        BtnSwitch.Text = MYLanguage.Btn_SwitchEntryMode
        BtnCorpNew.Text = MYLanguage.Btn_New
        BtnCorpSave.Text = MYLanguage.Btn_Save
        BtnAnn.Text = MYLanguage.Btn_0NewAnnoucements
        ChkAllow0Tax.Text = MYLanguage.str_AllowZeroTax
        GrpCorpEvtRounding.Text = MYLanguage.Hdr_RoundingRemarks
        GrpCorpEvtDiv.Text = MYLanguage.Hdr_Dividend
        GrpCorpEvtRights.Text = MYLanguage.Hdr_CorpEvtRights
        GrpCorpEvtDetail.Text = MYLanguage.Hdr_CorpEvtDetails
        GrpCorpEvtRatio.Text = MYLanguage.Hdr_CalculateRatio
        XtraTabPageCorpEvtEntry.Text = MYLanguage.Hdr_CorpEvtEntry
        XtraTabPageCorpEvtPreview.Text = MYLanguage.Hdr_CorpEvtPreview
        ChkAllowReinvestDt1.Text = MYLanguage.Lbl_AllowReinvestDt
        ChkByGrossProceed.Text = MYLanguage.lbl_ByGrossProceed
        lblStatus.Text = MYLanguage.Str_NA
        ' The ratio radio group must already hold at least three items, at indexes 0 to 2, or
        ' these assignments throw.
        RadioGroupRatio.Properties.Items(0).Description = MYLanguage.Str_OldUnitNewBonus
        RadioGroupRatio.Properties.Items(1).Description = MYLanguage.Str_CurHoldOverOld
        RadioGroupRatio.Properties.Items(2).Description = MYLanguage.Str_UserDefineRatio

        lblFor.Text = MYLanguage.Str_For
        lblYouWillGet.Text = MYLanguage.Str_YouWillGet
        lblBonusUnits.Text = MYLanguage.Str_BonusUnits
        lblFor2.Text = MYLanguage.Str_For
        lblNewHoldingWillBe.Text = MYLanguage.Str_YourNewHoldingWillBe
        lblTotalUnits.Text = MYLanguage.Str_TotalUnits
        ChkEntCode.Text = MYLanguage.Str_NewEntitlementCode

        ChkNewEvt.Text = MYLanguage.Str_NewEvent
        
        ' Clearing before adding keeps the two holding-basis choices from piling up if captions
        ' are applied again. The order of the Add calls fixes each choice's index.
        cboHoldBasis.Properties.Items.Clear()
        cboHoldBasis.Properties.Items.Add(MYLanguage.Str_TMinus1Holding)
        cboHoldBasis.Properties.Items.Add(MYLanguage.Str_THolding)
        
        cboRoundingOpt.Properties.Items.Clear()
        cboRoundingOpt.Properties.Items.Add(MYLanguage.Str_RoundToNearest)
        cboRoundingOpt.Properties.Items.Add(MYLanguage.Str_RoundDown)
        cboRoundingOpt.Properties.Items.Add(MYLanguage.Str_RoundUp)

        ' These are the preview grid captions: the first band covers current holdings and the
        ' second covers the figures after the corporate event.
        gbCurrHolding.Caption = MYLanguage.Str_CurrentHoldings
        gvColFundCode.Caption = MYLanguage.Str_FundCode
        gvColStockCode.Caption = MYLanguage.Str_StockCode
        gvColUnitFaceValue.Caption = MYLanguage.Str_Holdings
        gvColCostSC.Caption = MYLanguage.Str_CostSC
        gvColCostFC.Caption = MYLanguage.Str_CostFC
        gbAfCorpEvt.Caption = MYLanguage.Str_AfterCorpEvt
        gcAfCorpFundCode.Caption = MYLanguage.Str_FundCode
        gcAfCorpStockCode.Caption = MYLanguage.Str_StockCode
        gcAfCorpTranUFV.Caption = MYLanguage.Str_TranUFV
        gcAfCorpHolding.Caption = MYLanguage.Str_TotalHolding
        gcAfCorpTranCostSC.Caption = MYLanguage.Str_TranCostSC
        gcAfCorpCostSC.Caption = MYLanguage.Str_TotalCostSC
        gcAfCorpCostFC.Caption = MYLanguage.Str_TotalCostFC
        gcAfCorpTaxAProceed.Caption = MYLanguage.Str_TaxableProceedSC
        gcAfCorpTaxExProceed.Caption = MYLanguage.Str_TaxExemptedProceedSC
        gcAfCorpGrossProceed.Caption = MYLanguage.Str_GrossProceedSC
        gcAfCorpOthCharges.Caption = MYLanguage.Str_OtherCharges
        gcAfCorpTax.Caption = MYLanguage.Str_TaxSC
        gcAfCorpNetProceed.Caption = MYLanguage.Str_NetProceedSC
        gcAfCorpExRate.Caption = MYLanguage.Str_ExRate
        gcAfCorpPrevUFV.Caption = MYLanguage.Str_PreviousHolding
        gcAfCorpPrevCostSC.Caption = MYLanguage.Str_PrevCostSC
        gcAfCorpPRevCostFC.Caption = MYLanguage.Str_PrevCostFC
        gcAfCorpIncomePur.Caption = MYLanguage.Str_IncomePurification
        gcAfCorpFreezeChecker.Caption = MYLanguage.Str_FreezeUnits
        gcAfCorpCustFeeFC.Caption = MYLanguage.Col_LocalHandlingFee
        gcAfCorpCustFeeCC.Caption = MYLanguage.Col_ForeignHandlingFee


        ' Each SuperTip is built by GetSuperTips from a title string paired with a content string.
        CmbEvtDeclareID.SuperTip = GetSuperTips(MYLanguage.Stt_EventDeclarationID, MYLanguage.Stc_EventDeclarationIDLookUp)

        dtExDate.SuperTip = GetSuperTips(MYLanguage.Stt_ExecutionDate, MYLanguage.Stc_ExecutionDate)
        CmbExchange.SuperTip = GetSuperTips(MYLanguage.Stt_StockExchange, MYLanguage.Stc_StockExchange)
        CmbStock.SuperTip = GetSuperTips(MYLanguage.Stt_StockCode, MYLanguage.Stc_CorpStockCode)
        CmbTranCode.SuperTip = GetSuperTips(MYLanguage.Stt_TransactionCode, MYLanguage.Stc_SelectTypeOfCorpEvt)

        BtnSwitch.SuperTip = GetSuperTips(MYLanguage.Stt_DeclarationLiveMode, MYLanguage.Stc_DeclarationLiveMode)

        ChkNewEvt.SuperTip = GetSuperTips(MYLanguage.Stt_NewCorpEvt, MYLanguage.Stc_NewCorpEvt)
        dtDeclareDate.SuperTip = GetSuperTips(MYLanguage.Stt_DeclareDate, MYLanguage.Stc_DeclareDate)
        cboHoldBasis.SuperTip = GetSuperTips(MYLanguage.Stt_HoldingBasis, MYLanguage.Stc_HoldingBasis)
        txtStockName.SuperTip = GetSuperTips(MYLanguage.Stt_StockName, MYLanguage.Stc_StockName)
        txtTranDesc.SuperTip = GetSuperTips(MYLanguage.Stt_TransactionDesc, MYLanguage.Stc_TransactionDescCorpEvt)

        RadioGroupRatio.SuperTip = GetSuperTips(MYLanguage.Stt_RatioType, MYLanguage.Stc_RatioType)
        txtOldUnit.SuperTip = GetSuperTips(MYLanguage.Stt_ExistingOldUnit, MYLanguage.Stc_ExistingOldUnit)
        txtNewBonusUnit1.SuperTip = GetSuperTips(MYLanguage.Stt_CorpNewUnit, MYLanguage.Stc_CorpNewUnit)
        txtOldUnit2.SuperTip = GetSuperTips(MYLanguage.Stt_CorpOldUnit, MYLanguage.Stc_CorpOldUnit)
        txtTotalUnit1.SuperTip = GetSuperTips(MYLanguage.Stt_CorpNewTotalUnit, MYLanguage.Stc_CorpNewTotalUnit)
        txtRatio.SuperTip = GetSuperTips(MYLanguage.Stt_Ratio, MYLanguage.Stc_Ratio)

        CmbEntStockCode.SuperTip = GetSuperTips(MYLanguage.Stt_RightEntStockCode, MYLanguage.Stc_RightEntStockCode)
        txtEntStockName.SuperTip = GetSuperTips(MYLanguage.Stt_RightEntStockName, MYLanguage.Stc_RightEntStockName)
        txtEntStockDesc.SuperTip = GetSuperTips(MYLanguage.Stt_RightEntDesc, MYLanguage.Stc_RightEntDesc)
        ChkEntCode.SuperTip = GetSuperTips(MYLanguage.Stt_NewEntitlementCode, MYLanguage.Stc_NewEntitlementCode)
        txtExePrice.SuperTip = GetSuperTips(MYLanguage.Stt_CorpExercisePrice, MYLanguage.Stc_CorpExercisePrice)
        dtMaturityDate.SuperTip = GetSuperTips(MYLanguage.Stt_MaturityDate, MYLanguage.Stc_RightMaturityDateExp)
        txtDividendRate.SuperTip = GetSuperTips(MYLanguage.Stt_GrossDividend, MYLanguage.Stt_EnterTaxDivdend)
        txtTEDividendRate.SuperTip = GetSuperTips(MYLanguage.Stt_DivTaxExempt, MYLanguage.Stc_DivTaxExempt)
        txtTax.SuperTip = GetSuperTips(MYLanguage.Stt_DivTaxRate, MYLanguage.Stc_DivTaxRate)

        txtOthDivFeeRate.SuperTip = GetSuperTips(MYLanguage.Stt_OthDivFeeRate, MYLanguage.Stc_OthDivFeeRate)
        cboRoundingOpt.SuperTip = GetSuperTips(MYLanguage.Stt_RoundOption, MYLanguage.Stc_RoundOption)
        cboRoundingDecPoint.SuperTip = GetSuperTips(MYLanguage.Stt_RoundingDecimals, MYLanguage.Stc_RoundingDecimals)

        MemoEditRemarks.SuperTip = GetSuperTips(MYLanguage.Stt_Remarks, MYLanguage.Stc_Remarks)
        dtAccDate.SuperTip = GetSuperTips(MYLanguage.Stt_AccountDate, MYLanguage.Stc_CorpAccDate)
        '=======================================End ==============================================

    End Sub

#Region "Load All Form Control Software Logic"

    ''' <summary>
    ''' bLiveMode is reset before CheckStatus and InitUserControl run, so those calls find neither
    ''' mode selected. InitUserControl gets False here, unlike the new-event path, which passes
    ''' True.
    ''' </summary>
    Private Sub UcRPCorpEvtDeclaration_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            bLiveMode = False '' Mode is not set   
            CheckStatus()
            InitUserControl(False)
        Catch ex As Exception
            ' HandleException returns True when the PresentationPolicy wants the error rethrown. A
            ' bare Throw then keeps the original stack trace; otherwise the error is absorbed
            ' here. The same pattern closes each handler below.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region

#Region "Corp Event ID Selection => click lookup button"
    ''' <summary>
    ''' Only the dropdown (Combo) button triggers a load, and other editor buttons are ignored. Here
    ''' '%%' is sent as the ID filter with an empty second argument, unlike typed text, which goes
    ''' out with "Top".
    ''' </summary>
    Private Sub CmbEvtDeclareID_ButtonPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles CmbEvtDeclareID.ButtonPressed
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
                LoadEvtDecList("%%", "")
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region

#Region "Corp Event ID Selection => enter text  for ID OR Ex Date"
    ''' <summary>
    ''' Runs when the user enters a value that is not in the current list. The typed text becomes
    ''' the filter and is sent with "Top", and empty text makes no service call.
    ''' </summary>
    Private Sub CmbEvtDeclareID_ProcessNewValue(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs) Handles CmbEvtDeclareID.ProcessNewValue
        Try
            If CmbEvtDeclareID.Text <> "" Then
                LoadEvtDecList(CmbEvtDeclareID.Text.ToString, "Top")
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Fetches the event declarations that match v_sEvtDecID and, only if some come back, rebinds
    ''' the lookup and opens its popup. With zero rows nothing changes: the old columns and data
    ''' source stay and no popup appears.
    ''' </summary>
    Private Sub LoadEvtDecList(ByVal v_sEvtDecID As String, ByVal v_sTop As String)
        Try
            Dim dtList As FendarenServiceRef.RS_Transaction.DsProEqtBo.pBoEqtEvtDeclareTrnLookUpDataTable = FendarenServiceRef.FendarenServices.TransactionService.GetEvtDeclareIDLookUp(v_sEvtDecID, v_sTop)
            If dtList.Rows.Count > 0 Then
                CmbEvtDeclareID.Properties.Columns.Clear()
                ' Columns are added in a fixed order that the formatting lines below rely on, with
                ' ExecuteDate at index 1.
                CmbEvtDeclareID.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("qEvtDeclareID", 140, "Evt. Dec. ID"))
                CmbEvtDeclareID.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ExecuteDate", 120, "Ex. Date"))
                CmbEvtDeclareID.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("qStockCode", 50, "Stk. Code"))
                CmbEvtDeclareID.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("StockName", 225, "Stock Name"))
                ' The declaration ID serves as both the display text and the value, so EditValue
                ' holds the same ID string that the box shows.
                CmbEvtDeclareID.Properties.DisplayMember = "qEvtDeclareID"
                CmbEvtDeclareID.Properties.ValueMember = "qEvtDeclareID"
                CmbEvtDeclareID.Properties.DataSource = dtList
                CmbEvtDeclareID.Properties.Columns(1).FormatType = DevExpress.Utils.FormatType.DateTime
                ' Shows the execution date as a two-digit day, an abbreviated month name and a
                ' four-digit year.
                CmbEvtDeclareID.Properties.Columns(1).FormatString = "dd-MMM-yyyy"
                ' Best-fitting after binding sizes the columns to the loaded rows rather than to
                ' the nominal widths given above.
                ModClientUtility.BestFitColumns(CmbEvtDeclareID)

                CmbEvtDeclareID.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


#Region "Checking: New Corp Event Flag"
    ''' <summary>
    ''' Checking starts a fresh declaration: the control is reinitialized with True, the ID box is
    ''' set to the marker value N, editing is enabled and focus moves to the execution date.
    ''' Unchecking blanks the ID text and leaves edit mode without reinitializing.
    ''' </summary>
    Private Sub ChkNewEvt_CheckedChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles ChkNewEvt.CheckedChanged
        Try
            If ChkNewEvt.Checked = True Then
                InitUserControl(True)
                CmbEvtDeclareID.SetMyValue("N")
                EditMode(True)
                dtExDate.Focus()
            Else
                CmbEvtDeclareID.Text = ""
                EditMode(False)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region

#Region "Stock Exchange Validated"

    ''' <summary>
    ''' After validation, an empty exchange pulls focus back to the exchange box. The stock lookup
    ''' below also refuses to load without an exchange.
    ''' </summary>
    Private Sub CmbExchange_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbExchange.Validated
        Try
            If CmbExchange.EditValue = Nothing Then
                CmbExchange.Focus()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region "Stock Code Changes"
    ''' <summary>
    ''' Only the dropdown button loads stocks. The list is filtered by the exchange text, so an
    ''' exchange has to be chosen first.
    ''' </summary>
    Private Sub CmbStock_ButtonPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles CmbStock.ButtonPressed
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
                ' With no exchange, the user is warned and focus moves to the exchange box before
                ' returning, so no service call is made.
                If CmbExchange.Text = String.Empty Then
                    MessageBox.Show( _
                    MYLanguage.Hdr_PleaseSelectExchange, _
                    MYLanguage.Str_ExchangeNotFound, _
                    MessageBoxButtons.OK, _
                    MessageBoxIcon.Warning)
                    CmbExchange.Focus()
                    Return
                End If

                Dim dtStockList As New FendarenServiceRef.RS_SDFEquity.dsSDFEquity.v_aaEqtSecPdfDataTable
                dtStockList = FendarenServiceRef.FendarenServices.SDFEquityService.GetEqtSecurityListByExchange(CmbExchange.Text)
                If dtStockList.Rows.Count > 0 Then
                    ' The data source is detached before the columns are cleared and redefined,
                    ' then reattached, so the editor is rebuilt against the new table. An empty
                    ' result skips all of this, leaving the previous list in place with no popup.
                    CmbStock.Properties.DataSource = Nothing
                    CmbStock.Properties.Columns.Clear()
                    CmbStock.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("qStockCode", 100, MYLanguage.Str_StockCode))
                    CmbStock.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("StockName", 250, MYLanguage.Str_StockName))
                    ' The stock code serves as both the shown text and the stored value.
                    CmbStock.Properties.DisplayMember = "qStockCode"
                    CmbStock.Properties.ValueMember = "qStockCode"
                    CmbStock.Properties.DataSource = dtStockList
                    ModClientUtility.BestFitColumns(CmbStock)
                    CmbStock.ShowPopup()

                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
#End Region

End Class
