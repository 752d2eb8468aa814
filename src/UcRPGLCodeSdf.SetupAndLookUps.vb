' Sets up a lookup-driven editing control for account-type GL codes. The constructor fills every
' label, button, group, tab and tooltip from the shared language strings, wires the combo handlers
' and then calls Init. Pressing a combo's drop-down button, or typing a value it lacks, sends the
' control to LoadCMB. LoadCMB picks a service query by the control's name, binds the result with
' SetCMB, and the handler then opens the popup. Errors in these handlers go to the
' "PresentationPolicy" exception policy, which decides whether they are rethrown.
Imports FendarenCommonLib
Imports FendarenServiceRef
Partial Public Class UcRPGLCodeSdf
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Runs once, from the constructor, after InitializeComponent has created the controls. Every
    ''' visible caption and tooltip is taken from the language object, so the text changes with it
    ''' and not with designer values.
    ''' </summary>
    Private Sub ApplyUIText()
        lblAccType.Text = MYLanguage.Lbl_AccountType
        lblDescription.Text = MYLanguage.Lbl_Description
        lblProdType.Text = MYLanguage.Lbl_ProductTypeCode
        lblCost.Text = MYLanguage.Lbl_Cost
        lblPreAcq.Text = MYLanguage.Lbl_PreAcquisition
        lblGains.Text = MYLanguage.Lbl_Gains
        lblAmort.Text = MYLanguage.Lbl_Amortization
        lblAccretion.Text = MYLanguage.Lbl_Accretion
        lblIncome.Text = MYLanguage.Lbl_Income
        lblFXGain.Text = MYLanguage.Lbl_FXGainNLoss
        lblTaxAmt.Text = MYLanguage.Lbl_TaxAmount
        lblTaxExempt.Text = MYLanguage.Lbl_TaxExemptAmount
        lblFee.Text = MYLanguage.Lbl_Fee
        lblTaxRecover.Text = MYLanguage.Lbl_TaxRecoverable
        lblBSAmort.Text = MYLanguage.Lbl_BSAmortization
        lblBSAccre.Text = MYLanguage.Lbl_BSAccretion
        lblBSIncDebt.Text = MYLanguage.Lbl_BSIncomeDebtor
        lblBSUnGnL.Text = MYLanguage.Lbl_BSUnGainNLoss
        lblBSUnGnLAFS.Text = MYLanguage.Lbl_BSUnGainNLossAFS
        lblBSUnFXGnL.Text = MYLanguage.Lbl_BSUnFXGainNLoss
        lblPLAmort.Text = MYLanguage.Lbl_PLAmmortization
        lblPLAccre.Text = MYLanguage.Lbl_PLAccretion
        lblPLInVal.Text = MYLanguage.Lbl_PLIncValuation
        lblPLUnGnL.Text = MYLanguage.Lbl_PLUnGainNLoss
        lblPLUnGnLAFS.Text = MYLanguage.Lbl_PLUnGainNLossAFS
        lblPLUnFXGnL.Text = MYLanguage.Lbl_PLUnFXGainNLoss
        lblCTAmort.Text = MYLanguage.Lbl_CTAmmortization
        lblCTAccre.Text = MYLanguage.Lbl_CTAccretion
        lblCTInVal.Text = MYLanguage.Lbl_CTIncValuation
        lblCTUnGnL.Text = MYLanguage.Lbl_CTUnGainNLoss
        lblUnFXGnL.Text = MYLanguage.Lbl_CTUnFXGainNLoss
        lblTrDebt.Text = MYLanguage.Lbl_TradeDebtor
        lblTrCred.Text = MYLanguage.Lbl_TradeCreditor
        lblRFXLoss.Text = MYLanguage.Lbl_RealizedFXLoss
        lblRLoss.Text = MYLanguage.Lbl_RealizedLoss
        lblCustDebt.Text = MYLanguage.Lbl_CustodianDebtor
        lblCustCred.Text = MYLanguage.Lbl_CustodianCreditor
        lblFXControl.Text = MYLanguage.Lbl_FXControl
        LblInvestmentType.Text = MYLanguage.Lbl_InvestmentType

        btnNew.Text = MYLanguage.Btn_New
        ' The save button shows the edit caption because it serves as both edit and save, as its
        ' combined tooltip below also shows.
        btnSave.Text = MYLanguage.Btn_EditS
        btnCancel.Text = MYLanguage.Btn_Cancel

        gcAccountDetails.Text = MYLanguage.Hdr_AccTypeDetails
        gcTransaction.Text = MYLanguage.Hdr_Transaction
        gcDividend.Text = MYLanguage.Hdr_Dividend
        gcValuation.Text = MYLanguage.Hdr_Valuation
        gcFreeForm.Text = MYLanguage.Hdr_FreeForm
        gcReserve.Text = MYLanguage.Hdr_Reserve

        ' The tab pages reuse the same header strings as the group controls above, so a tab and
        ' its group always show matching titles.
        xtpTransaction.Text = MYLanguage.Hdr_Transaction
        xtpDividend.Text = MYLanguage.Hdr_Dividend
        xtpValuation.Text = MYLanguage.Hdr_Valuation
        xtpFreeForm.Text = MYLanguage.Hdr_FreeForm
        xtpReserve.Text = MYLanguage.Hdr_Reserve

        ' Each tooltip is built from two language strings; for the GL code boxes the second string
        ' is the same shared prompt, and only the first differs.
        btnCancel.SuperTip = GetSuperTips(MYLanguage.Stt_Cancel, MYLanguage.Stc_Reset)
        btnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Edit & " / " & MYLanguage.Stt_Save, MYLanguage.Stc_Edit & " / " & MYLanguage.Stc_Save)
        btnNew.SuperTip = GetSuperTips(MYLanguage.Btn_New, MYLanguage.Stc_AddNew)
        CMBAccType.SuperTip = GetSuperTips(MYLanguage.Stt_AccountType, MYLanguage.Stc_StockAccountType)
        txtDescription.SuperTip = GetSuperTips(MYLanguage.Stt_Description, MYLanguage.Str_KeyInDescription)
        txtProdCode.SuperTip = GetSuperTips(MYLanguage.Stt_ProductTypeCode, MYLanguage.Stc_ProductTypeCode)
        txtAccType.SuperTip = GetSuperTips(MYLanguage.Stt_AccountType, MYLanguage.Stc_NewAccountType)
        txtCost.SuperTip = GetSuperTips(MYLanguage.Stt_Cost, MYLanguage.Stc_EnterGLCode)
        txtPreAcq.SuperTip = GetSuperTips(MYLanguage.Stt_PreAcqStockExp, MYLanguage.Stc_EnterGLCode)
        txtGains.SuperTip = GetSuperTips(MYLanguage.Stt_Gains, MYLanguage.Stc_EnterGLCode)
        txtAmort.SuperTip = GetSuperTips(MYLanguage.Stt_Amortization, MYLanguage.Stc_EnterGLCode)
        txtAccretion.SuperTip = GetSuperTips(MYLanguage.Stt_Accretion, MYLanguage.Stc_EnterGLCode)
        txtIncome.SuperTip = GetSuperTips(MYLanguage.Stt_Income, MYLanguage.Stc_EnterGLCode)
        txtFXGain.SuperTip = GetSuperTips(MYLanguage.Stt_FXGainLossSett, MYLanguage.Stc_EnterGLCode)
        txtTaxable.SuperTip = GetSuperTips(MYLanguage.Stt_TaxableAmount, MYLanguage.Stc_EnterGLCode)
        txtTaxExempt.SuperTip = GetSuperTips(MYLanguage.Stt_TaxExemptedAmount, MYLanguage.Stc_EnterGLCode)
        txtFee.SuperTip = GetSuperTips(MYLanguage.Stt_Fee, MYLanguage.Stc_EnterGLCode)
        txtTaxRecover.SuperTip = GetSuperTips(MYLanguage.Stt_TaxRecoverable, MYLanguage.Stc_EnterGLCode)
        txtBSAmort.SuperTip = GetSuperTips(MYLanguage.Stt_BSAmortization, MYLanguage.Stc_EnterGLCode)
        txtBSAccre.SuperTip = GetSuperTips(MYLanguage.Stt_BSAccretion, MYLanguage.Stc_EnterGLCode)
        txtIncDebt.SuperTip = GetSuperTips(MYLanguage.Stt_BSAccreudIntDebtor, MYLanguage.Stc_EnterGLCode)
        txtBSUnGnL.SuperTip = GetSuperTips(MYLanguage.Stt_BSUnrealizedGainsLoss, MYLanguage.Stc_EnterGLCode)
        txtBSUnFXGnL.SuperTip = GetSuperTips(MYLanguage.Stt_BSUnrealizedFXGainsLoss, MYLanguage.Stc_EnterGLCode)
        txtPLAmort.SuperTip = GetSuperTips(MYLanguage.Stt_PLAmortization, MYLanguage.Stc_EnterGLCode)
        txtPLAccre.SuperTip = GetSuperTips(MYLanguage.Stt_PLAccretion, MYLanguage.Stc_EnterGLCode)
        txtPLInVal.SuperTip = GetSuperTips(MYLanguage.Stt_PLIncomeValuation, MYLanguage.Stc_EnterGLCode)
        txtPLUnGnL.SuperTip = GetSuperTips(MYLanguage.Stt_PLUnrealizedGainsLoss, MYLanguage.Stc_EnterGLCode)
        txtPLUnFXGnL.SuperTip = GetSuperTips(MYLanguage.Stt_PLUnrealizedFXGainsLoss, MYLanguage.Stc_EnterGLCode)
        txtCTAmort.SuperTip = GetSuperTips(MYLanguage.Stt_CTAmortization, MYLanguage.Stc_EnterGLCode)
        txtCTAccre.SuperTip = GetSuperTips(MYLanguage.Stt_CTAccretion, MYLanguage.Stc_EnterGLCode)
        txtCTInVal.SuperTip = GetSuperTips(MYLanguage.Stt_CTIncomeValuation, MYLanguage.Stc_EnterGLCode)
        txtCTUnGnL.SuperTip = GetSuperTips(MYLanguage.Stt_CTUnrealizedGainsLoss, MYLanguage.Stc_EnterGLCode)
        txtCTUnFXGnL.SuperTip = GetSuperTips(MYLanguage.Stt_CTUnrealizedFXGainsLoss, MYLanguage.Stc_EnterGLCode)
        txtTrDebt.SuperTip = GetSuperTips(MYLanguage.Stt_TradeDebtor, MYLanguage.Stc_EnterGLCode)
        txtTrCred.SuperTip = GetSuperTips(MYLanguage.Stt_TradeCreditor, MYLanguage.Stc_EnterGLCode)
        txtRFXLoss.SuperTip = GetSuperTips(MYLanguage.Stt_RealizedFXLoss, MYLanguage.Stc_EnterGLCode)
        txtRLoss.SuperTip = GetSuperTips(MYLanguage.Stt_RealizedLoss, MYLanguage.Stc_EnterGLCode)
        txtCustDebt.SuperTip = GetSuperTips(MYLanguage.Stt_CustodianDebtor, MYLanguage.Stc_EnterGLCode)
        txtFXControl.SuperTip = GetSuperTips(MYLanguage.Stt_FXControl, MYLanguage.Stc_EnterGLCode)
        txtCustCred.SuperTip = GetSuperTips(MYLanguage.Stt_CustodianCreditor, MYLanguage.Stc_EnterGLCode)

        ' The combo versions of the trade, pre-acquisition, income debtor, realized loss, taxable
        ' and B/S unrealized FX fields get the same tooltip pairs as their matching text boxes.
        cmbTrDebt.SuperTip = GetSuperTips(MYLanguage.Stt_TradeDebtor, MYLanguage.Stc_EnterGLCode)
        cmbTrCred.SuperTip = GetSuperTips(MYLanguage.Stt_TradeCreditor, MYLanguage.Stc_EnterGLCode)
        cmbPreAcq.SuperTip = GetSuperTips(MYLanguage.Stt_PreAcqStockExp, MYLanguage.Stc_EnterGLCode)
        cmbIncDebt.SuperTip = GetSuperTips(MYLanguage.Stt_BSAccreudIntDebtor, MYLanguage.Stc_EnterGLCode)
        cmbRFXLoss.SuperTip = GetSuperTips(MYLanguage.Stt_RealizedFXLoss, MYLanguage.Stc_EnterGLCode)
        cmbRLoss.SuperTip = GetSuperTips(MYLanguage.Stt_RealizedLoss, MYLanguage.Stc_EnterGLCode)
        cmbTaxable.SuperTip = GetSuperTips(MYLanguage.Stt_TaxableAmount, MYLanguage.Stc_EnterGLCode)
        cmbBSUnFXGnL.SuperTip = GetSuperTips(MYLanguage.Stt_BSUnrealizedFXGainsLoss, MYLanguage.Stc_EnterGLCode)
    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()

        ' The account type combo and the six GL combos share one pair of handlers; LoadCMB tells
        ' them apart by control name, so a renamed control would stop loading data.
        AddHandler CMBAccType.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler CMBAccType.ProcessNewValue, AddressOf ComboControl_ProcessNewValue

        AddHandler cmbTrDebt.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler cmbTrDebt.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
        AddHandler cmbTrCred.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler cmbTrCred.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
        AddHandler cmbPreAcq.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler cmbPreAcq.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
        AddHandler cmbIncDebt.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler cmbIncDebt.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
        AddHandler cmbRFXLoss.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler cmbRFXLoss.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
        AddHandler cmbRLoss.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler cmbRLoss.ProcessNewValue, AddressOf ComboControl_ProcessNewValue

        ' These two combos get only ButtonClick, with no ProcessNewValue handler, so typing into
        ' them never triggers a reload.
        AddHandler cmbTaxable.ButtonClick, AddressOf ComboControl_ButtonClick
        AddHandler cmbBSUnFXGnL.ButtonClick, AddressOf ComboControl_ButtonClick
        ' Init runs only after the text and all handlers are in place.
        Init()
    End Sub

    ''' <summary>
    ''' Chooses a query by the upper-cased control name, so the match ignores case; a name with no
    ''' matching case does nothing and leaves the list as it was. Each call fetches from the service
    ''' again, so every drop-down press reloads the list. v_sKey is Nothing on a button press and
    ''' holds the typed text on a new value.
    ''' </summary>
    Private Sub LoadCMB(sender As FendarenControls.FendarenLookUpEdit, Optional v_sKey As String = Nothing)

        Select Case UCase(sender.Name)
            Case "CMBACCTYPE"
                Dim cmbTable As FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable = New FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
                ' The key is passed to the lookup service, so text typed into the account type
                ' combo reaches the query; the fresh table built on the previous line is replaced
                ' by the service result.
                cmbTable = FendarenServices.UtilityService.GetLookUpData("qAccType|qInvType|Description", "BoAAAGLCodeSdf", v_sKey, "", Nothing, Nothing)
                ' The field, caption and width lists are pipe-separated and line up item by item:
                ' three columns here, two in the GL cases.
                SetCMB(sender, cmbTable, "qAccType|qInvType|Description", "Account Type|Invt Type| Description", "100|50|250", 0, 1)
            Case "CMBGLCODE"
                Dim cmbTable As FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable = New FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
                cmbTable = FendarenServices.UtilityService.GetLookUpData("qGLCode|Description", "BoAAAGLChartSdf", v_sKey, Nothing, Nothing, Nothing)
                ' A row with an empty code and description is appended after the service rows, so
                ' this list also offers an empty choice.
                cmbTable.Rows.Add("", "")
                SetCMB(sender, cmbTable, "qGLCode|Description", MYLanguage.Col_GLCode & "|" & MYLanguage.Col_Description, "50|100", 0, 0)
            Case "CMBPREACQ"
                ' The GL-chart cases ignore v_sKey, so typed text gives the same list as a button
                ' press.
                Dim cmbTable As FendarenServiceRef.RS_SDFAccounting.dsSDFAccounting.BoAAAGLChartSdfDataTable = FendarenServices.SDFAccoutingService.GetGLChartByGLMapCode("130")
                Dim cmbTable1 As FendarenServiceRef.RS_SDFAccounting.dsSDFAccounting.BoAAAGLChartSdfDataTable = FendarenServices.SDFAccoutingService.GetGLChartByGLMapCode("799")
                ' Rows from the second map-code query are merged into the first table, and the
                ' combined table is what gets bound.
                cmbTable.Merge(cmbTable1)
                SetCMB(sender, cmbTable, "qGLCode|Description", MYLanguage.Col_GLCode & "|" & MYLanguage.Col_Description, "50|100", 0, 0)
            Case "CMBINCDEBT"
                Dim cmbTable As FendarenServiceRef.RS_SDFAccounting.dsSDFAccounting.BoAAAGLChartSdfDataTable = FendarenServices.SDFAccoutingService.GetGLChartByGLMapCode("139")
                Dim cmbTable1 As FendarenServiceRef.RS_SDFAccounting.dsSDFAccounting.BoAAAGLChartSdfDataTable = FendarenServices.SDFAccoutingService.GetGLChartByGLMapCode("299")
                cmbTable.Merge(cmbTable1)
                SetCMB(sender, cmbTable, "qGLCode|Description", MYLanguage.Col_GLCode & "|" & MYLanguage.Col_Description, "50|100", 0, 0)
            Case "CMBTRDEBT"
                Dim cmbTable As FendarenServiceRef.RS_SDFAccounting.dsSDFAccounting.BoAAAGLChartSdfDataTable = FendarenServices.SDFAccoutingService.GetGLChartByGLMapCode("200")
                SetCMB(sender, cmbTable, "qGLCode|Description", MYLanguage.Col_GLCode & "|" & MYLanguage.Col_Description, "50|100", 0, 0)
            Case "CMBTRCRED"
                Dim cmbTable As FendarenServiceRef.RS_SDFAccounting.dsSDFAccounting.BoAAAGLChartSdfDataTable = FendarenServices.SDFAccoutingService.GetGLChartByGLMapCode("300")
                Dim iLoop As Integer
                ' Rows.Count is read once when the loop starts, and each row is checked by index.
                For iLoop = 0 To cmbTable.Rows.Count - 1
                    ' Rows whose qGLCode equals "300400" are deleted from the fetched table before
                    ' binding, so that code is not offered in the list.
                    If cmbTable(iLoop).Item("qGLCode") = "300400" Then
                        cmbTable(iLoop).Delete()
                    End If
                Next
                SetCMB(sender, cmbTable, "qGLCode|Description", MYLanguage.Col_GLCode & "|" & MYLanguage.Col_Description, "50|100", 0, 0)
            ' The realized FX loss and realized loss lists each come from a single map code, with
            ' no merge or filtering.
            Case "CMBRFXLOSS"
                Dim cmbTable As FendarenServiceRef.RS_SDFAccounting.dsSDFAccounting.BoAAAGLChartSdfDataTable = FendarenServices.SDFAccoutingService.GetGLChartByGLMapCode("655")
                SetCMB(sender, cmbTable, "qGLCode|Description", MYLanguage.Col_GLCode & "|" & MYLanguage.Col_Description, "50|100", 0, 0)
            Case "CMBRLOSS"
                Dim cmbTable As FendarenServiceRef.RS_SDFAccounting.dsSDFAccounting.BoAAAGLChartSdfDataTable = FendarenServices.SDFAccoutingService.GetGLChartByGLMapCode("605")
                SetCMB(sender, cmbTable, "qGLCode|Description", MYLanguage.Col_GLCode & "|" & MYLanguage.Col_Description, "50|100", 0, 0)
            Case "CMBINVTYPE"
                Dim cmbTable As FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable = New FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
                ' Investment types also get the typed key passed into the lookup.
                cmbTable = FendarenServices.UtilityService.GetLookUpData("qInvType|Description", "aaAAAInvestmentTypeSdf", v_sKey, Nothing, Nothing, Nothing)
                SetCMB(sender, cmbTable, "qInvType|Description", "Investment Type|Description", "50|100", 0, 0)
        End Select
    End Sub

#Region "ComboBox Standards"
    ''' <summary>
    ''' Handles ButtonPressed for the lookup combos and reacts only to the drop-down (Combo) button;
    ''' any other button kind does nothing here.
    ''' </summary>
    Private Sub ComboControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
                ' sender is late-bound. A sender that is not a FendarenLookUpEdit fails the
                ' conversion here, and the failure goes to the policy below.
                LoadCMB(sender)
                ' The popup is opened only after LoadCMB has rebound the list, so it shows the
                ' rows just fetched.
                sender.ShowPopup()
            End If
        Catch ex As Exception
            ' The exception-handling policy returns True when it asks for a rethrow; the bare
            ' Throw keeps the original stack trace, and otherwise the error is dropped here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Raised by the lookup editor when the entered text does not match an item in its list; the
    ''' text is passed to LoadCMB as the search key.
    ''' </summary>
    Private Sub ComboControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' The comparison is late-bound, and Nothing compares equal to an empty string, so an
            ' empty box skips the lookup and the popup as well.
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
    ''' The two plain combo boxes (taxable, B/S unrealized FX) have no lookup in LoadCMB: the drop-down
    ''' button only opens the list they hold.
    ''' </summary>
    Private Sub ComboControl_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Other button kinds on these two combos are ignored, and no data is fetched here.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region
End Class
