' Records one manual agent commission adjustment as a single override-history row from a
' DevExpress entry form. Lookup combos are filled on demand from the utility service when their
' dropdown arrow is pressed or text is typed. Changing the agent, date, fund or stock re-derives
' the tax rate, and a rate change recomputes the tax amount and then the tax-inclusive total. Save
' validates the listed controls through dvpCommEntry, asks for confirmation, builds the row, sends
' it to the SDFCP service and resets the form with Initialise.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports FendarenServiceRef

Public Class FormRAGAgentCommAdjustment
    ''' <summary>
    ''' Holds the controls whose validation error marks RemoveControlError clears; it is filled in
    ''' New because the control fields are Nothing until InitializeComponent has run.
    ''' </summary>
    Dim objValidate() As Object
    ''' <summary>
    ''' Field initializers run when the form is created, before the constructor body, so the
    ''' business date is fetched once and reused as the default value date on every reset.
    ''' </summary>
    Dim dtBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' A setting of "0" is treated as no default currency; Initialise overwrites this field with
    ''' "", so the change lasts for the life of the form.
    ''' </summary>
    Dim sAgentPaymentCur As String = FendarenServices.UtilityService.GetCompanySetting("AgentPaymentCur")

    Public Sub New()
        InitializeComponent()
        Me.CenterToScreen()
        ' Must come after InitializeComponent; ApplyUIText and Initialise then rely on the
        ' controls existing.
        objValidate = {cmbAgentCode, cmbCommAssetClass, cmbCurrencyCode, txtCommAmt, cmbSubAgentCode, cmbFundCode}

        ApplyUIText()
        Initialise()

        ' Every lookup combo shares the same two handlers, and LoadCMB picks the data source from
        ' the control's name, so a renamed or added combo needs a matching case there.
        AddHandler cmbAgentCode.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbAgentCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbSubAgentCode.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbSubAgentCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbFundCode.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbFundCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbCurrencyCode.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbCurrencyCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbCommAssetClass.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbCommAssetClass.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbStockCode.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbStockCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbCovenantCode.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbCovenantCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue
    End Sub

    Private Sub Initialise()
        ' Runs at startup, after each save and on Clear, so every editable field is returned to
        ' its default here.
        If sAgentPaymentCur = "0" Then sAgentPaymentCur = ""

        dtpDate.EditValue = dtBizDate
        cmbFundCode.SetMyValue("")
        cmbAgentCode.SetMyValue("")
        cmbSubAgentCode.SetMyValue("")
        cmbStockCode.SetMyValue("")
        cmbCommAssetClass.SetMyValue("")
        cmbCurrencyCode.SetMyValue(sAgentPaymentCur)
        cmbCovenantCode.SetMyValue("")
        ' Setting the amount fires txtCommAmt_EditValueChanged, which also recomputes the tax and
        ' total when a currency is selected.
        txtCommAmt.Text = 0
        txtCommTaxAmt.Text = 0
        txtTotalCommIncTax.Text = 0
        mmDesc.Text = ""
        ' Clears error icons left by an earlier failed Validate so a fresh entry starts without
        ' them.
        RemoveControlError()
    End Sub

    ''' <summary>
    ''' Labels with a MYLanguage resource follow the current language; the others are fixed English
    ''' strings.
    ''' </summary>
    Private Sub ApplyUIText()
        With MainMdl.MYLanguage
            Me.Text = "Agent Commission Adjustment Entry Screen"
            lblFundCode.Text = .Lbl_FundCode
            lblAgentCode.Text = .Lbl_AgentCode
            lblCommAssetClass.Text = .Lbl_CommAssetClass
            lblCurrencyCode.Text = .Lbl_CurrencyCode
            lblCommAmt.Text = "Commission Amount:"
            lblDesc.Text = "Remarks:"
            lblDate.Text = .Lbl_ValueDate
            lblStockCode.Text = .Lbl_StockCode
            lblTaxCommTaxAmt.Text = "Commission Tax Amount:"
            lblTotalCommIncTax.Text = "Commission Inc. Tax:"
            lblTaxRate.Text = "Tax Rate:"
            lblSubAgentCode.Text = "Sales Agent Code:"
            lblCovenantCode.Text = "Covenant Code:"
            btnClear.Text = .Btn_Clear
            btnSave.Text = .Btn_Save
            btnSave.SuperTip = ModClientUtility.GetSuperTips(.Stt_Save, .Stc_Save)
            btnClear.SuperTip = ModClientUtility.GetSuperTips(.Stt_Clear, .Stc_Clear)
        End With
    End Sub

    Private Sub comboControl_ButtonPressed(sender As Object, e As ButtonPressedEventArgs)
        Try
            ' Only the dropdown arrow triggers a load; other button kinds are ignored, and the
            ' list is re-queried each time it opens.
            If e.Button.Kind = ButtonPredefines.Combo Then
                LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            ' The exception is handled by the policy and rethrown only when HandleException
            ' returns True; otherwise the form carries on.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub comboControl_ProcessNewValue(sender As Object, e As ProcessNewValueEventArgs)
        Try
            ' Typed text becomes the search key for the lookup; in VB, comparing with Nothing
            ' treats it as "", so empty text does not query.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub LoadCMB(v_ObjCmb As Object, Optional v_sKey As String = Nothing, Optional v_sCriteria As String = Nothing)
        Try
            Dim _Cmb As String
            Dim dsCMB As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable

            ' The name decides the lookup; when the control name is empty, the editor's properties
            ' name is used instead. Upper-casing makes the match case-insensitive.
            _Cmb = v_ObjCmb.name
            If Len(_Cmb) = 0 Then _Cmb = v_ObjCmb.properties.name

            Select Case UCase(_Cmb)
                ' The agent and sales-agent combos share the same agent list.
                Case "CMBAGENTCODE", "CMBSUBAGENTCODE"
                    QuickCMBLoad("AGENTSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBFUNDCODE"
                    QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBCURRENCYCODE"
                    QuickCMBLoad("CURRENCYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBSTOCKCODE"
                    QuickCMBLoad("STOCKSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBCOMMASSETCLASS"
                    ' Column names, captions and widths are pipe-separated lists paired by
                    ' position, here two columns 100 and 250 wide.
                    dsCMB = FendarenServices.UtilityService.GetLookUpData("qCommAssetClass|CommAssetClassDesc", "_AgentCommAssetClassSdf", v_sKey, "", Nothing, Nothing)
                    SetCMB(v_ObjCmb, dsCMB, "qCommAssetClass|CommAssetClassDesc", "Commission Asset Class|Description", "100|250", 0, 0)
                Case "CMBCOVENANTCODE"
                    ' Covenants are limited to those mapped to the selected sales agent. Single
                    ' quotes are doubled before being placed in the SQL filter, and a null agent
                    ' becomes "" through Convert.ToString.
                    dsCMB = FendarenServices.UtilityService.GetLookUpData("A.CovenantCode|A.CovBusinessCode", "Lod_Covenants A INNER JOIN Lod_CovenantsAdvisorRefMapping B ON A.CovenantCode = B.CovenantCode",
                   v_sKey, "B.AgentCode = '" & Convert.ToString(cmbSubAgentCode.EditValue).Replace("'", "''") & "'", Nothing, Nothing)
                    ' Display columns omit the "A." prefix used in the query.
                    SetCMB(v_ObjCmb, dsCMB, "CovenantCode|CovBusinessCode", "Covenant Code|Business Code", "100|100", 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub RemoveControlError()
        For Each oControl As Object In objValidate
            dvpCommEntry.RemoveControlError(oControl)
        Next
    End Sub

    ''' <summary>
    ''' Derives the country from the agent's company, then asks for the COMM tax rate for that
    ''' country, date, fund and stock. If the agent has no company, CalcTaxRate keeps its previous
    ''' value.
    ''' </summary>
    Private Sub LoadTaxRate()
        Dim sCountryCode As String = ""
        Dim sCompanyID As String = FendarenServices.UtilityService.GetDesc("qCompanyID", "_AgentSdf", "qAgentCode", cmbAgentCode.EditValue, "")

        If sCompanyID <> "" Then
            sCountryCode = FendarenServices.UtilityService.GetDesc("qCountryID", "aaAAACompanySdf", "qCompanyID", sCompanyID, "")
            ' The rate also depends on fund and stock, so agent, date, fund and stock changes all
            ' call this method.
            CalcTaxRate.EditValue = FendarenServices.UtilityService.GetTaxRateByTaxCodeNDate("COMM",
                                   dtpDate.EditValue, sCountryCode, cmbFundCode.EditValue, cmbStockCode.EditValue, "")
        End If

    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim IntResult As Integer
        ' Nothing is saved unless the provider's validation rules pass.
        If dvpCommEntry.Validate Then

            IntResult = MessageBox.Show(MYLanguage.Str_ConfirmSave, MYLanguage.Str_Saved, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            ' Any answer other than No proceeds to save.
            If Not IntResult = Windows.Forms.DialogResult.No Then

                Dim dsAgentSaleComm As New RS_SDFCP.DsProAgyBo._AgentOverrideHistoryDataTable
                Dim drAgentSalesComm As RS_SDFCP.DsProAgyBo._AgentOverrideHistoryRow

                drAgentSalesComm = dsAgentSaleComm.New_AgentOverrideHistoryRow
                ' One run number with the "OVR" prefix serves as both the override ID and the
                ' event transaction ID.
                drAgentSalesComm.qOverrideID = FendarenServices.UtilityService.GetFendarenRunNo("OVR")
                drAgentSalesComm.CloseDate = CDate(dtpDate.EditValue)
                drAgentSalesComm.qEventTrxID = drAgentSalesComm.qOverrideID
                drAgentSalesComm.qAgentcode = CStr(cmbAgentCode.EditValue)
                drAgentSalesComm.qSubAgentcode = CStr(cmbSubAgentCode.EditValue)
                ' Optional fund, stock and covenant are stored as "" rather than null.
                drAgentSalesComm.qFundCode = IIf(cmbFundCode.EditValue Is Nothing, "", cmbFundCode.EditValue)
                drAgentSalesComm.qStockCode = IIf(cmbStockCode.EditValue Is Nothing, "", cmbStockCode.EditValue)
                drAgentSalesComm.qCommAssetClass = CStr(cmbCommAssetClass.EditValue)
                drAgentSalesComm.AccountCAT = "ALL"
                drAgentSalesComm.qCurrencyCode = cmbCurrencyCode.EditValue
                drAgentSalesComm.CovenantCode = IIf(cmbCovenantCode.EditValue Is Nothing, "", cmbCovenantCode.EditValue)
                ' Remaining fields are constants: sales, rates and totals are zero and the basis
                ' is "N/A". The entered amount and tax are each written to both the sub-agent and
                ' override columns.
                drAgentSalesComm.CovenantLevel = 0
                drAgentSalesComm.ReferenceNo = mmDesc.Text
                ' Both ranks are read from the agent table at save time, not taken from the form.
                drAgentSalesComm.AgentRank = FendarenServices.UtilityService.GetDesc("Rank", "_AgentSdf", "qAgentCode", cmbAgentCode.EditValue, "")
                drAgentSalesComm.SubAgentRank = FendarenServices.UtilityService.GetDesc("Rank", "_AgentSdf", "qAgentCode", cmbSubAgentCode.EditValue, "")
                drAgentSalesComm.SubAgentSales = 0
                ' The tax amount saved is whatever the field shows, which may have been edited by
                ' hand after the rate calculation.
                drAgentSalesComm.TaxRate = CalcTaxRate.EditValue
                drAgentSalesComm.TotalSalesComm = 0
                drAgentSalesComm.TotalSalesCommTax = 0
                drAgentSalesComm.SubAgentSalesComm = txtCommAmt.EditValue
                drAgentSalesComm.SubAgentSalesCommTax = txtCommTaxAmt.EditValue
                drAgentSalesComm.AgencySharingRate = 0
                drAgentSalesComm.OverrideRate = 0
                drAgentSalesComm.OverrideBasis = "N/A"
                drAgentSalesComm.OverrideComm = txtCommAmt.EditValue
                drAgentSalesComm.OverrideCommTax = txtCommTaxAmt.EditValue
                drAgentSalesComm.PaymentID = ""
                drAgentSalesComm.PaymentFlag = 0
                drAgentSalesComm.EntryFlag = 1
                drAgentSalesComm.KeyInDate = FendarenServices.UtilityService.g_dtSysNow()
                drAgentSalesComm.KeyInBy = SecurityManager.CurrentUser.U_ID

                dsAgentSaleComm.Rows.Add(drAgentSalesComm)
                ' This handler has no Try block, unlike the others, so a failure from the service
                ' propagates out of the click and Initialise is not reached, leaving the entries
                ' on screen.
                FendarenServices.SDFCPService.UpdateAgentOvrHistory(dsAgentSaleComm)

                MessageBox.Show(MYLanguage.Str_RecordsSaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Resets the form for the next adjustment after a successful save.
                Call Initialise()
            End If
        End If
    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        Try
            Me.Initialise()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Handles four controls; the rate is looked up only when both a date and an agent are set.
    ''' </summary>
    Private Sub dtpDate_EditValueChanged(sender As Object, e As EventArgs) Handles cmbAgentCode.EditValueChanged, dtpDate.EditValueChanged, cmbFundCode.EditValueChanged, cmbStockCode.EditValueChanged
        Try
            If dtpDate.EditValue IsNot Nothing And cmbAgentCode.EditValue IsNot Nothing Then
                LoadTaxRate()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CalcTaxRate_EditValueChanged(sender As Object, e As EventArgs) Handles CalcTaxRate.EditValueChanged
        Try
            ' A currency is required because CurrencyRound rounds to that currency; with a rate of
            ' 0.06, an amount of 1000 gives a tax of 60.
            If cmbCurrencyCode.EditValue IsNot Nothing AndAlso Not (cmbCurrencyCode.EditValue = "") Then
                txtCommTaxAmt.EditValue = FendarenServices.UtilityService.CurrencyRound(txtCommAmt.EditValue * CalcTaxRate.EditValue, cmbCurrencyCode.EditValue)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Handles both amount fields. Only an amount change recomputes the tax, so a hand-edited tax
    ''' is kept and only the total refreshes. Setting the tax here fires this handler again for the
    ''' tax control, recomputing the total: amount 1000 and tax 60 give 1060.
    ''' </summary>
    Private Sub txtCommAmt_EditValueChanged(sender As Object, e As EventArgs) Handles txtCommAmt.EditValueChanged, txtCommTaxAmt.EditValueChanged
        Try
            If cmbCurrencyCode.EditValue IsNot Nothing AndAlso Not (cmbCurrencyCode.EditValue = "") Then
                ' The name match is case-sensitive and must equal the control's Name exactly.
                If sender.name = "txtCommAmt" Then
                    txtCommTaxAmt.EditValue = FendarenServices.UtilityService.CurrencyRound(txtCommAmt.EditValue * CalcTaxRate.EditValue, cmbCurrencyCode.EditValue)
                End If
                txtTotalCommIncTax.EditValue = FendarenServices.UtilityService.CurrencyRound(txtCommAmt.EditValue + txtCommTaxAmt.EditValue, cmbCurrencyCode.EditValue)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
