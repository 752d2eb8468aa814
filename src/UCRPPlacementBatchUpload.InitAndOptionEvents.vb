' Drives a batch-upload screen for money-market placements. It fills localized captions and
' tooltips, resets every control to a neutral state, and switches the screen between three modes
' chosen on rgType. In the first mode the user picks an office and a placement type, and together
' these fix the shared CasePlacement value. The batch-upload button then dispatches on that value
' to one of four loaders that fill gcPlacement, and the grid and upload button are enabled only
' once a data source exists. Lookup combos reload their lists on demand, keyed by the control's
' name.
Option Strict Off

Imports ObreRo.MainMdl
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns

Partial Public Class UCRPPlacementBatchUpload
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Initialization"
    ''' <summary>
    ''' Radio item indexes 0 and 1 set here must match the index tests in the office and
    ''' placement-type handlers: office 0 is back office and office 1 is front office.
    ''' </summary>
    Private Sub ApplyUIText()
        gcPlacementBatchUpload.Text = MYLanguage.Hdr_PlacementBatchUpload
        lblOffice.Text = MYLanguage.Str_FrontBackOffice
        lblOmnibus.Text = MYLanguage.Str_PlacementType
        lblType.Text = "Type"
        btnBatchUpload.Text = MYLanguage.Btn_BatchUpload
        btnGenerateFile.Text = MYLanguage.Str_GenerateUploadFile
        btnUpload.Text = MYLanguage.Btn_Upload

        rgOffice.Properties.Items(0).Description = MYLanguage.Str_BackOffice
        rgOffice.Properties.Items(1).Description = MYLanguage.Str_FrontOffice

        rgOmnibus.Properties.Items(0).Description = MYLanguage.Str_CmdOmnibusItem1
        rgOmnibus.Properties.Items(1).Description = MYLanguage.Str_CmdOmnibusItem2

        rgOffice.SuperTip = GetSuperTips(MYLanguage.Stt_Office, MYLanguage.Stc_Office)
        rgOmnibus.SuperTip = GetSuperTips(MYLanguage.Stt_Omnibus, MYLanguage.Stc_Omnibus)
        btnGenerateFile.SuperTip = GetSuperTips(MYLanguage.Stt_GenerateUploadFile, MYLanguage.Stc_GenerateUploadFile)
        btnBatchUpload.SuperTip = GetSuperTips(MYLanguage.Stt_BatchUpload, MYLanguage.Stc_BatchUpload)
        btnUpload.SuperTip = GetSuperTips(MYLanguage.Stt_CashUpload, MYLanguage.Stc_CashUpload)

        gcGroup.Caption = MYLanguage.Col_CashGroup
        gcSelection.Caption = MYLanguage.Stt_AutoSettle & "(Maturity)"
        gcRollFlag.Caption = MYLanguage.Col_RollOverFlag
        gcFund.Caption = MYLanguage.Col_FundCode
        gcMaturityPrinciple.Caption = MYLanguage.Col_MaturityPrinciple
        gcMaturityProfit.Caption = MYLanguage.Col_MaturityProfitDue
        gcTenor.Caption = MYLanguage.Col_Tenor
        gcPlaceDate.Caption = MYLanguage.Col_PlaceDate
        gcMaturityDate.Caption = MYLanguage.Col_MaturityDate
        gcAmount.Caption = MYLanguage.Col_UnitFaceValue
        gcRate.Caption = MYLanguage.Col_Rate
        gcProfit.Caption = MYLanguage.Col_ProfitDue
        gcAdjustment.Caption = MYLanguage.Col_AdjustmentProfit & " (Full)"
        gcTotal.Caption = "Final Receive"
        gcFIDealer.Caption = MYLanguage.Col_FIDealer
        gcFI.Caption = MYLanguage.Col_FinancialInstitition
        gcCashType.Caption = MYLanguage.Col_CashType
        gcCurrency.Caption = MYLanguage.Col_Currency
        gcBankAcc.Caption = MYLanguage.Col_BankAccNo
        gcAccPlaceDate.Caption = MYLanguage.Lbl_AccTradeDate
        gcAccMaturedate.Caption = MYLanguage.Lbl_AccMatureDate
        gcAccruedValuation.Caption = MYLanguage.Col_CashAccrualMethod
        gcRemark.Caption = MYLanguage.Col_Remarks
        gcVeto.Caption = MYLanguage.Col_Veto
        gcLimitTenor.Caption = MYLanguage.Col_TenorLimit
        gcLimitRuleMax.Caption = MYLanguage.Col_RuleMax

        gcSelect.Caption = MYLanguage.Col_Select
        gcStatus.Caption = MYLanguage.Col_Status
        gcqMasterID.Caption = MYLanguage.Col_MasterID
        gcqFundCode.Caption = MYLanguage.Col_FundCode
        gcqStockCode.Caption = MYLanguage.Col_StockCode
        gcAccruedInterest.Caption = MYLanguage.Col_AccruedInterest
        gcPurchaseYTM.Caption = MYLanguage.col_InterestRate
        gcPurchaseDate.Caption = MYLanguage.Col_TradeDate
        gcMaturityOri.Caption = MYLanguage.Col_MaturityDate
        gcUnitFaceValue.Caption = MYLanguage.Col_UnitFaceValue
        gcCostFC.Caption = MYLanguage.Col_CostFC
        gcCostSC.Caption = MYLanguage.Col_CostSC
        gcqCPCode.Caption = MYLanguage.Col_FinancialInstitition
        gcqBankAccNo.Caption = MYLanguage.Col_BankAccNo
        gcParcelID.Caption = MYLanguage.Col_ParcelID
    End Sub

    ''' <summary>
    ''' Puts the screen back to a blank state: the office and type radios are unselected (-1) and
    ''' disabled, all action buttons are disabled, the grid is unbound, uplift and reversal inputs
    ''' go back to defaults, and every mode-specific panel and grid is hidden.
    ''' rgType_EditValueChanged relies on this so each mode only turns on what it needs.
    ''' </summary>
    Private Sub Init()
        ' With both indexes at -1, the batch-upload button stays disabled until the user picks
        ' again in each radio group.
        rgOffice.SelectedIndex = -1
        rgOffice.Enabled = False
        rgOmnibus.SelectedIndex = -1
        rgOmnibus.Enabled = False
        btnBatchUpload.Enabled = False
        btnGenerateFile.Enabled = False
        btnUpload.Enabled = False
        gcPlacement.DataSource = Nothing
        gcPlacement.Enabled = False

        rgInterest.SelectedIndex = 0
        teRemarks.Text = ""
        ' The uplift date and the reversal trade date both start at sysBizDatecyc1.
        deUpliftDate.DateTime = sysBizDatecyc1
        cmbFundGrpCode.SetMyValue("")
        ceSelectAll.EditValue = False

        deRevTradeDate.DateTime = sysBizDatecyc1
        ceRevBackDated.EditValue = False
        ceRevSelectAll.EditValue = False
        cmbRevFundGrpCode.SetMyValue("")
        teRevRemarks.Text = ""

        lblCustodian.Visible = False
        cmbCustodianCode.SetMyValue("")
        cmbCustodianCode.Visible = False

        ceAutoSettle.Visible = True
        pcPreMature.Visible = False
        pcReversal.Visible = False
        gcTotal.Visible = True
        gcMMUpliftTrn.Visible = False
        gcPlacement.Visible = False
        gcCshTrn.Visible = False


        ' Only the selection, adjustment and the two accounting date columns stay editable; every
        ' other listed column is read-only.
        gcSelection.OptionsColumn.AllowEdit = True
        gcRollFlag.OptionsColumn.AllowEdit = False
        gcFund.OptionsColumn.AllowEdit = False
        gcMaturityPrinciple.OptionsColumn.AllowEdit = False
        gcMaturityProfit.OptionsColumn.AllowEdit = False
        gcTenor.OptionsColumn.AllowEdit = False
        gcPlaceDate.OptionsColumn.AllowEdit = False
        gcMaturityDate.OptionsColumn.AllowEdit = False
        gcAmount.OptionsColumn.AllowEdit = False
        gcRate.OptionsColumn.AllowEdit = False
        gcProfit.OptionsColumn.AllowEdit = False
        gcAdjustment.OptionsColumn.AllowEdit = True
        gcTotal.OptionsColumn.AllowEdit = False
        gcFIDealer.OptionsColumn.AllowEdit = False
        gcFI.OptionsColumn.AllowEdit = False
        gcCashType.OptionsColumn.AllowEdit = False
        gcCurrency.OptionsColumn.AllowEdit = False
        gcBankAcc.OptionsColumn.AllowEdit = False
        gcAccPlaceDate.OptionsColumn.AllowEdit = True
        gcAccMaturedate.OptionsColumn.AllowEdit = True
        gcAccruedValuation.OptionsColumn.AllowEdit = False
        gcRemark.OptionsColumn.AllowEdit = False
        gcVeto.OptionsColumn.AllowEdit = False
        gcLimitTenor.OptionsColumn.AllowEdit = False
        gcLimitRuleMax.OptionsColumn.AllowEdit = False
    End Sub


    Private Sub UCRPPlacementBatchUpload_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Init()
    End Sub
#End Region

#Region "Combo LoadControl"
    ''' <summary>
    ''' Picks the QuickCMBLoad source key from the combo's name, compared upper-case so name casing
    ''' does not matter. Both fund-group combos share one source, and a combo with any other name
    ''' loads nothing. v_sKey is passed through unchanged.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional v_sKey As String = Nothing)

        Select Case UCase(v_ObjCmb.Name)
            Case "CMBFUNDGRPCODE", "CMBREVFUNDGRPCODE"
                QuickCMBLoad("FUNDGRPSDF", v_ObjCmb, v_sKey)
            Case "CMBCUSTODIANCODE"
                QuickCMBLoad("CP_CUSTODIAN_TRUSTEE", v_ObjCmb, v_sKey)
        End Select

    End Sub

    Private Sub cmbControl_ButtonPressed(sender As System.Object, e As ButtonPressedEventArgs)
        Try
            ' Every button kind except Up ends in the same full reload with no key, followed by
            ' opening the popup. sender is late-bound here, which Option Strict Off permits.
            If e.Button.Kind = ButtonPredefines.Close Then
                LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind <> ButtonPredefines.Up Then
                LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            ' The policy decides whether the exception is swallowed or rethrown; Throw keeps the
            ' original stack trace.
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try

    End Sub

    Private Sub CmbControl_ProcessNewValue(sender As Object, e As ProcessNewValueEventArgs)
        Try
            ' In VB a string compared with Nothing is treated as empty, so empty text also skips
            ' the reload. Otherwise the typed text becomes the load key; for example, typing "AB"
            ' reloads the list with key "AB".
            If (sender.Text <> Nothing) Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
#End Region

#Region "General Funcitons - Clicking LOAD/SEARCH BUTTONS"
    ''' <summary>
    ''' Init runs first, so switching modes always drops loaded grid data and disables the action
    ''' buttons. Each branch then shows only its own panel and grid and relabels btnUpload. Only
    ''' mode 0 enables rgOffice, so the office/type path to batch upload is reachable only in
    ''' placement mode.
    ''' </summary>
    Private Sub rgType_EditValueChanged(sender As Object, e As EventArgs) Handles rgType.EditValueChanged

        Init()

        If rgType.SelectedIndex = 0 Then ' Placement
            pcPreMature.Visible = False
            rgOffice.Enabled = True
            btnGenerateFile.Enabled = True
            gcPlacement.Visible = True
            gcMMUpliftTrn.Visible = False
            gcCshTrn.Visible = False
            btnUpload.Text = MYLanguage.Btn_Upload
            lblCustodian.Visible = True
            cmbCustodianCode.Visible = True
        ElseIf rgType.SelectedIndex = 1 Then '2nd Mode MM rollover
            btnUpload.Text = "Uplift"
            pcPreMature.Visible = True
            gcPlacement.Visible = False
            gcCshTrn.Visible = False
            gcMMUpliftTrn.Visible = True
        ElseIf rgType.SelectedIndex = 2 Then
            btnUpload.Text = "Reverse"
            pcReversal.Visible = True
            gcPlacement.Visible = False
            gcMMUpliftTrn.Visible = False
            gcCshTrn.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Maps the pair (placement type, office) to CasePlacement. Type 0 with office 0 gives 1, type
    ''' 1 with office 0 gives 2, type 0 with office 1 gives 3, and type 1 with office 1 gives 4. The
    ''' auto-settle checkbox shows only for back office, which is cases 1 and 2. If either index is
    ''' -1, no branch runs and CasePlacement keeps its previous value, but batch upload is then
    ''' disabled, so that value is not dispatched.
    ''' </summary>
    Private Sub rgOffice_EditValueChanged(sender As Object, e As EventArgs) Handles rgOffice.EditValueChanged
        If rgOmnibus.SelectedIndex = 0 And rgOffice.SelectedIndex = 0 Then '--- 1
            CasePlacement = 1
            ceAutoSettle.Visible = True
        ElseIf rgOmnibus.SelectedIndex = 1 And rgOffice.SelectedIndex = 0 Then  '--- 2
            CasePlacement = 2
            ceAutoSettle.Visible = True
        ElseIf rgOmnibus.SelectedIndex = 0 And rgOffice.SelectedIndex = 1 Then  '--- 3
            CasePlacement = 3
            ceAutoSettle.Visible = False
        ElseIf rgOmnibus.SelectedIndex = 1 And rgOffice.SelectedIndex = 1 Then '--- 4
            CasePlacement = 4
            ceAutoSettle.Visible = False
        End If

        If (rgOmnibus.SelectedIndex = -1 Or rgOffice.SelectedIndex = -1) Then
            btnBatchUpload.Enabled = False
        Else
            btnBatchUpload.Enabled = True
        End If
        ' The placement-type radio is enabled only after an office is chosen. For example, after
        ' Init both are -1; picking back office (0) enables the type radio while batch upload
        ' stays disabled.
        If rgOffice.SelectedIndex <> -1 Then
            rgOmnibus.Enabled = True
        End If

        ' Clearing the grid and disabling upload stops rows loaded under the previous case from
        ' being uploaded under the new one.
        btnUpload.Enabled = False
        gcPlacement.DataSource = Nothing
        gcPlacement.Enabled = False
    End Sub

    ''' <summary>
    ''' Repeats the office handler's mapping so that whichever radio changes last fixes
    ''' CasePlacement. It leaves rgOmnibus enabling to the office handler, since this radio is only
    ''' enabled once an office is chosen.
    ''' </summary>
    Private Sub rgOmnibus_EditValueChanged(sender As Object, e As EventArgs) Handles rgOmnibus.EditValueChanged
        ' Like the office handler, this sets ceAutoSettle visibility, which follows
        ' the office choice only.
        If rgOmnibus.SelectedIndex = 0 And rgOffice.SelectedIndex = 0 Then '--- 1
            CasePlacement = 1
            ceAutoSettle.Visible = True
        ElseIf rgOmnibus.SelectedIndex = 1 And rgOffice.SelectedIndex = 0 Then  '--- 2
            CasePlacement = 2
            ceAutoSettle.Visible = True
        ElseIf rgOmnibus.SelectedIndex = 0 And rgOffice.SelectedIndex = 1 Then  '--- 3
            CasePlacement = 3
            ceAutoSettle.Visible = False
        ElseIf rgOmnibus.SelectedIndex = 1 And rgOffice.SelectedIndex = 1 Then  '--- 4
            CasePlacement = 4
            ceAutoSettle.Visible = False
        End If

        If (rgOmnibus.SelectedIndex = -1 Or rgOffice.SelectedIndex = -1) Then
            btnBatchUpload.Enabled = False
        Else
            btnBatchUpload.Enabled = True
        End If

        btnUpload.Enabled = False
        gcPlacement.DataSource = Nothing
        gcPlacement.Enabled = False
    End Sub
#End Region

#Region "Button"
    Private Sub btnGenerateFile_Click(sender As Object, e As EventArgs) Handles btnGenerateFile.Click
        GenerateFile()
    End Sub

    ''' <summary>
    ''' The grid is cleared before dispatch so the check after the Select shows whether the chosen
    ''' loader bound new data. If CasePlacement is outside 1–4, nothing is loaded and the buttons
    ''' stay as they were.
    ''' </summary>
    Private Sub btnBatchUpload_Click(sender As Object, e As EventArgs) Handles btnBatchUpload.Click
        gcPlacement.DataSource = Nothing

        Select Case CasePlacement
            Case 1  'BackOffice Omnibus : CasePlacement =1
                BatchUploadBOOmnibus()
            Case 2  'BackOffice Non Omnibus : CasePlacement =2
                BatchUploadBONonOmnibus()
            Case 3  ' FrontOffice Omnibus : CasePlacement =3
                BatchUploadFOOmnibus()
            Case 4 ' FrontOffice Non Omnibus : CasePlacement =4
                BatchUploadFONonOmnibus()
        End Select

        If (gcPlacement.DataSource IsNot Nothing) Then
            gcPlacement.Enabled = True
            btnUpload.Enabled = True
            ' Unchecking raises CheckedChanged only when the box was checked, and that then sets
            ' every loaded row's selection to False. If the box was already unchecked, rows keep
            ' the selection the loader gave them.
            ceAutoSettle.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Copies the checkbox state into the "selection" column of every row in the bound table, so
    ''' all rows can be marked or cleared for auto-settle at maturity at once. The DataSource is
    ''' converted to DataTable implicitly under Option Strict Off, and an unbound grid leaves
    ''' nothing to change.
    ''' </summary>
    Private Sub ceAutoSettle_CheckedChanged(sender As Object, e As EventArgs) Handles ceAutoSettle.CheckedChanged
        Dim dtPlacement As DataTable
        dtPlacement = gcPlacement.DataSource
        If dtPlacement IsNot Nothing Then
            If dtPlacement.Rows.Count > 0 Then
                For i As Integer = 0 To dtPlacement.Rows.Count - 1
                    dtPlacement(i)("selection") = ceAutoSettle.Checked
                Next
            End If
        End If
    End Sub
#End Region

End Class
