' Sets up a user control for entering repo, reverse repo and overdraft records. It fills captions,
' tooltips and message texts from MYLanguage, resets every input to its defaults, and loads lookup
' lists when a dropdown opens or text is typed. Load runs InitialSetting, which derives the
' back-office business date from the fund's cash cycle and disables most inputs. Changing the fund
' or the mode radio group either fills the grid in REPO mode, opens the manual fields in
' REVERSEREPO mode, or resets the form. Once mode, institution and currency are all set, a
' security code is built and checked, and the dates are recomputed from that code's cycle. The
' handlers share dtBoBizDate, FillGridDate, the totals fields and the lblEditMode text, which acts
' as a gate.
Imports DevExpress.XtraEditors.Controls
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices

Partial Public Class UCRCBoReverseRepoList
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Mostly localized text, but the threshold label, the freeze and threshold buttons and the
    ''' auto-settle check box use fixed English strings that do not follow the language setting.
    ''' </summary>
    Private Sub ApplyUIText()
        gcReverseRepo.Text = MYLanguage.Hdr_ReverseRepo
        lblFund.Text = MYLanguage.Lbl_FundCode
        lblCurrency.Text = MYLanguage.Lbl_Currency
        lblAmount.Text = MYLanguage.Lbl_Amount
        lblFI.Text = MYLanguage.Lbl_FinancialInstitution
        lblPlacementDate.Text = MYLanguage.Lbl_PlacementDate & ":"
        lblValueDate.Text = MYLanguage.Lbl_ValueDate
        lblMaturityDate.Text = MYLanguage.Lbl_MaturityDate
        lblRate.Text = MYLanguage.Lbl_RateDisplay
        lblSourceBankAcc.Text = MYLanguage.Lbl_SourceBankAccount
        lblHairCut.Text = MYLanguage.Lbl_HairCut
        ' The fund and mode handlers only react while this label is empty, so blanking it here
        ' leaves those handlers active.
        lblEditMode.Text = ""
        lblAccDate.Text = MYLanguage.Lbl_AccountingDate

        lblThreshold.Text = "Threshold (%) :"

        btnSave.Text = MYLanguage.Btn_Save
        btnEdit.Text = MYLanguage.Btn_EditS

        btnFreezeControl.Text = "Freeze Control"
        btnThreshold.Text = "Threshold Control"

        '===== Super Tips Setup =====
        dePlacementDate.SuperTip = GetSuperTips(MYLanguage.Lbl_PlacementDate _
                                           , MYLanguage.Stc_PlacementDateSelect)

        deValueDate.SuperTip = GetSuperTips(MYLanguage.Stt_ValueDate _
                                          , MYLanguage.Stc_ValueDate)

        deMaturityDate.SuperTip = GetSuperTips(MYLanguage.Col_MaturityDate _
                                          , MYLanguage.Stc_MaturityDateSelect)
        deAccDate.SuperTip = GetSuperTips(MYLanguage.Lbl_AccountingDate _
                                          , MYLanguage.Stc_AccountDate)

        cmbFundCode.SuperTip = GetSuperTips(MYLanguage.Stt_FundCode _
                                        , MYLanguage.Stc_FundCode)
        cmbCurrency.SuperTip = GetSuperTips(MYLanguage.Stt_Currency _
                                      , MYLanguage.Stc_Currency)
        cmbFI.SuperTip = GetSuperTips(MYLanguage.Stt_FinancialInstitution _
                                      , MYLanguage.Stc_FinancialInstitution)

        cmbSourceBankAcc.SuperTip = GetSuperTips(MYLanguage.Stt_SourceBankAcc _
                                      , MYLanguage.Stc_SourceBankAcc)


        cePlacementDate.Text = MYLanguage.Str_RRBackDatedPlacement
        ceMaturityDate.Text = MYLanguage.Str_RRBackDatedMaturity
        ceBackDate.Text = MYLanguage.Str_BackDated & "?"
        ceAutoSettle.Text = "Auto Settle (RE)?"

        cePlacementDate.SuperTip = GetSuperTips(MYLanguage.Stt_RRBackDatedPlacement, MYLanguage.Stc_RRBackDatedPlacement)
        ceMaturityDate.SuperTip = GetSuperTips(MYLanguage.Stt_RRBackDatedMaturity, MYLanguage.Stc_RRBackDatedMaturity)
        ceBackDate.SuperTip = GetSuperTips(MYLanguage.Stt_OverwriteAccDate, MYLanguage.Stc_OverwriteAccDate)
        ceAutoSettle.SuperTip = GetSuperTips("Auto Settle (RE)?", "Check to auto settle RE.")


        btnEdit.SuperTip = GetSuperTips(MYLanguage.Stt_Edit _
                                            , MYLanguage.Stc_Edit)
        btnFreezeControl.SuperTip = GetSuperTips("Freeze Control", "Freeze or Unfreeze collateral in form.")


        '========Message Box Text==========

        strMsgSecurityCodeNotFound = MYLanguage.Str_MsgSecurityCodeNotFound
        ' These fields cache message texts for later use; for example, rgRROD_EditValueChanged
        ' shows the security-code-not-found pair when a built code does not exist.
        strMsgHdrSecurityCodeNotFound = MYLanguage.Str_MsgHdrSecurityCodeNotFound
        strMsgDataValidationFail = MYLanguage.Str_MsgDataValidationFail
        strMsgHdrDataValidationFail = MYLanguage.Str_MsgHdrDataValidationFail

        strProcessing = MYLanguage.Str_Processing
        strReady = MYLanguage.Str_Ready

        strRecordNotFound = MYLanguage.Str_RecordNotFound
    End Sub

    ''' <summary>
    ''' InitialSetting runs first so the date editors and the mode already hold defaults before the
    ''' fund and mode are blanked.
    ''' </summary>
    Private Sub UCRCBoReverseRepoList_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        InitialSetting()

        cmbFundCode.EditValue = ""
        rgRROD.Text = ""

    End Sub

    ''' <summary>
    ''' Resets the form to a new-entry state, and is called again by the fund and mode handlers
    ''' whenever the current choice cannot fill the grid.
    ''' </summary>
    Sub InitialSetting()

        ' Uses the chosen fund's cash cycle, or a cycle of zero until a fund is picked; the mode,
        ' counterparty and currency handlers recompute it with the security code once it is known.
        dtBoBizDate = UtilityService.GetBoBizDate(If(cmbFundCode.Text <> "", UtilityService.GetCashCycle(cmbFundCode.Text, ""), 0), 0)

        ' When back-dated placement is ticked, the user's placement and value dates are kept;
        ' otherwise both are pinned to the business date. FillGridDate is cleared while those
        ' editors are set in code and set back to True afterwards.
        If cePlacementDate.EditValue = False Then
            FillGridDate = False
            dePlacementDate.Enabled = False

            dePlacementDate.DateTime = dtBoBizDate
            ' The upper limit on the placement date is only applied in this branch, so a
            ' back-dated run keeps whatever limit was set before.
            dePlacementDate.Properties.MaxValue = dtBoBizDate
            deValueDate.DateTime = dtBoBizDate
            FillGridDate = True
        End If
        ' Maturity defaults to 30 calendar days after the business date, whether or not the
        ' placement date was pinned.
        deMaturityDate.DateTime = dtBoBizDate.AddDays(30)
        ceRate.Value = 0
        ceHairCut.Value = 0
        ceAutoSettle.EditValue = False

        cmbCurrency.EditValue = ""
        cmbFI.EditValue = ""
        cmbSourceBankAcc.EditValue = ""

        ceAmount.Value = 0

        ' With both totals at zero, the summary reads "0.00" for market value and for units until
        ' selections are made.
        TotalMarketValue = 0
        TotalUnits = 0
        txtTotal.Text = "(Selected) Total Freeze Market Value : " + TotalMarketValue.ToString("N2") + _
                        ". Total Freeze Units : " + TotalUnits.ToString("N2")

        ceThreshold.Value = 5


        ' With mask-as-display on, an amount of 1234.5 shows as 1,234.50 both while editing and
        ' afterwards.
        ceAmount.Properties.Mask.UseMaskAsDisplayFormat = True
        ceAmount.Properties.Mask.EditMask = "N2"


        txtTotal.BackColor = Color.White
        txtTotal.ForeColor = Color.Black

        lblAccDate.Visible = False
        deAccDate.DateTime = dtBoBizDate
        deAccDate.Visible = False
        ceBackDate.Visible = False

        ' The grid, the manual deal fields and Save stay disabled until rgRROD_EditValueChanged
        ' switches to REVERSEREPO or FillGrid runs.
        gcRR.Enabled = False
        gvRR.Columns.Clear()
        ceHairCut.Enabled = False

        deMaturityDate.Enabled = False
        ceRate.Enabled = False
        ceAmount.Enabled = False
        cmbCurrency.Enabled = False
        cmbFI.Enabled = False
        cmbSourceBankAcc.Enabled = False
        btnSave.Enabled = False

        cePlacementDate.Enabled = True
        ceMaturityDate.Enabled = True
        ceAutoSettle.Enabled = True

        ' Setting the mode raises rgRROD_EditValueChanged only when the value changes. That
        ' handler can call this method again, but on re-entry the mode is already REPO, so the
        ' chain stops.
        rgRROD.EditValue = "REPO"
        rgRROD.Enabled = False


    End Sub

    ''' <summary>
    ''' Picks the lookup source from the control's name, compared in upper case. Any other control
    ''' name, such as cmbSourceBankAcc, loads nothing here. v_sKey carries the typed text when
    ''' called from CmbControl_ProcessNewValue.
    ''' </summary>
    Private Sub LoadCMB(v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)

        Try
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBFUNDCODE" : QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBCURRENCY" : QuickCMBLoad("CURRENCYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBFI" : QuickCMBLoad("CSHCPPDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

            End Select

        Catch ex As Exception
            ' The policy decides whether the exception is rethrown; when it returns False, the
            ' error is absorbed and the control stays as it was.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' sender is used late-bound as a lookup editor. The dropdown button reloads the list before
    ''' showing it, and the delete button clears the value to an empty string, which the fund
    ''' handler treats as "no fund".
    ''' </summary>
    Private Sub cmbControl_ButtonPressed(sender As Object, e As ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown Then
                LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then
                sender.EditValue = ""
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Typed text that is not in the list triggers a reload keyed on that text and reopens the
    ''' popup. Empty text does nothing.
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
    ''' Source bank accounts depend on the fund, so a missing fund shows a warning and moves focus
    ''' back to the fund box. The fund's payment entity location and value are looked up, and the
    ''' accounts for that pair are fetched.
    ''' </summary>
    Private Sub cmbSourceBankAcc_ButtonPressed(sender As Object, e As ButtonPressedEventArgs) Handles cmbSourceBankAcc.ButtonPressed
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown Then
                If cmbFundCode.Text = "" Then
                    MessageBox.Show(MYLanguage.Str_MsgEmptyFundCode, MYLanguage.Str_MsgHdrEmptyFundCode, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    cmbFundCode.EditValue = ""
                    cmbFundCode.Focus()
                    Exit Sub

                End If

                Dim strEntLoc As String = UtilityService.GetDesc("PaymentEntityLoc", "aaAAAFundSdf", "qFundCode", cmbFundCode.Text, "")
                Dim strEntVal As String = UtilityService.GetDesc("PaymentEntityFor", "aaAAAFundSdf", "qFundCode", cmbFundCode.Text, "")

                Dim clsBus As New RS_SDFAccounting.dsSDFAccounting.paaAAABankAccountSdfSelectByPaymentEntityDataTable
                clsBus = SDFAccoutingService.GetBankAccByPaymentEntity(strEntLoc, strEntVal)
                ' When no accounts come back, the previous list and columns are left untouched and
                ' no popup opens.
                If clsBus.Rows.Count > 0 Then
                    ' The data source is detached before the columns are rebuilt and attached
                    ' again last, so the display and value members point at columns that exist.
                    cmbSourceBankAcc.Properties.DataSource = Nothing
                    cmbSourceBankAcc.Properties.Columns.Clear()
                    cmbSourceBankAcc.Properties.Columns.Add(New LookUpColumnInfo("qBankAccNo", 100, MYLanguage.Str_BankAccount))
                    cmbSourceBankAcc.Properties.Columns.Add(New LookUpColumnInfo("qCPCode", 250, MYLanguage.Str_CounterParty))
                    cmbSourceBankAcc.Properties.Columns.Add(New LookUpColumnInfo("PaymentEntity", 250, MYLanguage.Str_LUCPaymentEntity))
                    cmbSourceBankAcc.Properties.Columns.Add(New LookUpColumnInfo("qCurrencyCode", 250, MYLanguage.Str_LUCCurrencyCode))

                    cmbSourceBankAcc.Properties.DisplayMember = "qBankAccNo"
                    cmbSourceBankAcc.Properties.ValueMember = "qBankAccNo"
                    cmbSourceBankAcc.Properties.DataSource = clsBus

                    cmbSourceBankAcc.ShowPopup()

                End If

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Empty text with no fund just refocuses the fund box, with no warning; empty text with a fund
    ''' does nothing. Typed text reloads the accounts for the fund and enables AutoFilter, so the
    ''' list narrows as the user types. Unlike the dropdown path, this branch does not check for an
    ''' empty fund.
    ''' </summary>
    Private Sub cmbSourceBankAcc_ProcessNewValue(sender As Object, e As ProcessNewValueEventArgs) Handles cmbSourceBankAcc.ProcessNewValue
        Try
            If cmbSourceBankAcc.Text = "" Then
                If cmbFundCode.Text = "" Then
                    cmbFundCode.EditValue = ""
                    cmbFundCode.Focus()
                    Exit Sub
                End If
            Else

                Dim strEntLoc As String = UtilityService.GetDesc("PaymentEntityLoc", "aaAAAFundSdf", "qFundCode", cmbFundCode.Text, "")
                Dim strEntVal As String = UtilityService.GetDesc("PaymentEntityFor", "aaAAAFundSdf", "qFundCode", cmbFundCode.Text, "")

                Dim clsBus As New RS_SDFAccounting.dsSDFAccounting.paaAAABankAccountSdfSelectByPaymentEntityDataTable
                clsBus = SDFAccoutingService.GetBankAccByPaymentEntity(strEntLoc, strEntVal)
                If clsBus.Rows.Count > 0 Then
                    cmbSourceBankAcc.Properties.DataSource = Nothing
                    cmbSourceBankAcc.Properties.Columns.Clear()
                    cmbSourceBankAcc.Properties.Columns.Add(New LookUpColumnInfo("qBankAccNo", 150, MYLanguage.Str_BankAccount))
                    cmbSourceBankAcc.Properties.Columns.Add(New LookUpColumnInfo("qCPCode", 200, MYLanguage.Str_CounterParty))
                    cmbSourceBankAcc.Properties.Columns.Add(New LookUpColumnInfo("PaymentEntity", 200, MYLanguage.Str_LUCPaymentEntity))
                    cmbSourceBankAcc.Properties.Columns.Add(New LookUpColumnInfo("qCurrencyCode", 250, MYLanguage.Str_LUCCurrencyCode))

                    cmbSourceBankAcc.Properties.DisplayMember = "qBankAccNo"
                    cmbSourceBankAcc.Properties.ValueMember = "qBankAccNo"
                    cmbSourceBankAcc.Properties.DataSource = clsBus
                    cmbSourceBankAcc.Properties.SearchMode = SearchMode.AutoFilter

                    cmbSourceBankAcc.ShowPopup()

                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub


    Private Sub cmbFundCode_EditValueChanged(sender As Object, e As EventArgs) Handles cmbFundCode.EditValueChanged

        If cmbFundCode.Text <> "" Then
            ' The highlight is only added here; clearing the fund does not remove it.
            cmbFundCode.BackColor = Color.LightGoldenrodYellow
        End If
        If lblEditMode.Text = "" Then
            If cmbFundCode.EditValue <> "" Then
                ' The cash cycle is looked up with an empty security code, because the code is
                ' only known after mode, institution and currency are chosen.
                If cePlacementDate.EditValue = False Then
                    Dim iCashCycle As Integer
                    iCashCycle = UtilityService.GetCashCycle(cmbFundCode.Text, "")

                    FillGridDate = False
                    dePlacementDate.Enabled = False
                    dtBoBizDate = UtilityService.GetBoBizDate(iCashCycle, 0)
                    dePlacementDate.DateTime = dtBoBizDate
                    deValueDate.DateTime = dtBoBizDate
                    FillGridDate = True
                End If
            End If
            ' The plain And evaluates both tests. A cleared fund in REPO mode falls to the reset
            ' branch. In REVERSEREPO mode a fund change touches neither the grid nor the fields.
            If cmbFundCode.EditValue <> "" And rgRROD.EditValue = "REPO" Then

                gvRR.Columns.Clear()
                FillGrid()
            ElseIf rgRROD.EditValue <> "REVERSEREPO" Then
                gvRR.Columns.Clear()
                gcRR.Enabled = False

                InitialSetting()
            End If
        End If
    End Sub


    Private Sub rgRROD_EditValueChanged(sender As Object, e As EventArgs) Handles rgRROD.EditValueChanged
        If lblEditMode.Text = "" Then
            If cmbFundCode.EditValue <> "" And rgRROD.EditValue = "REPO" Then
                ' Reset first, then fill the grid, so the REPO grid starts from the fund's cycle
                ' dates and blank fields.
                InitialSetting()
                ' Columns are cleared before FillGrid so the grid does not keep columns from a
                ' previous fill.
                gvRR.Columns.Clear()
                FillGrid()
            ElseIf rgRROD.EditValue = "REVERSEREPO" Then
                gcRR.DataSource = Nothing
                gcRR.Enabled = False

                deMaturityDate.Enabled = True
                ceRate.Enabled = True
                ceHairCut.Enabled = True
                ceAmount.Enabled = True
                cmbCurrency.Enabled = True
                cmbFI.Enabled = True
                cmbSourceBankAcc.Enabled = True
                btnSave.Enabled = True

            Else
                gvRR.Columns.Clear()
                gcRR.Enabled = False
                InitialSetting()
            End If

            ' This check reads EditValue, while the prefix below is chosen from Text. An unmatched
            ' mode leaves strSecCode unset, and the existence check then runs with that value.
            If rgRROD.EditValue <> "" And cmbFI.EditValue <> "" And cmbCurrency.EditValue <> "" Then

                ' A result of "0" from this lookup ends the handler before any code is built or
                ' dates change.
                Dim strHKICP As String = UtilityService.GetDesc("CshCP", "aaCshCounterPartyPdf", "qCPCode", cmbFI.Text, "")

                If strHKICP = "0" Then Exit Sub

                Dim strSecCode As String
                ' For example, mode REVERSEREPO, currency ABC and counterparty value XYZ give
                ' "REG*ABC*XYZ"; REPO would give "RER*ABC*XYZ".
                If rgRROD.Text = "REPO" Then 'RER
                    strSecCode = "RER*" & cmbCurrency.Text & "*" & strHKICP
                ElseIf rgRROD.Text = "REVERSEREPO" Then
                    strSecCode = "REG*" & cmbCurrency.Text & "*" & strHKICP
                ElseIf rgRROD.Text = "OVERDRAFT" Then
                    strSecCode = "RDR*" & cmbCurrency.Text & "*" & strHKICP
                End If

                ' When the code is missing from the security table, a warning naming the code is
                ' shown and the dates keep their previous values.
                If UtilityService.CheckRecExist("qCshLink", strSecCode, "aaCshSecurityPdf", "") = False Then
                    MessageBox.Show(strMsgSecurityCodeNotFound & vbCrLf & strSecCode, strMsgHdrSecurityCodeNotFound, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    Exit Sub
                End If

                ' Recomputes the business date from the fund's cycle for this security code; with
                ' no fund the cycle is 0. FillGridDate is cleared around the date writes, as in
                ' InitialSetting.
                If cePlacementDate.EditValue = False Then
                    Dim iCashCycle As Integer = 0
                    If cmbFundCode.Text <> "" Then
                        iCashCycle = UtilityService.GetCashCycle(cmbFundCode.Text, strSecCode)
                    End If
                    FillGridDate = False
                    dePlacementDate.Enabled = False
                    dtBoBizDate = UtilityService.GetBoBizDate(iCashCycle, 0)
                    dePlacementDate.DateTime = dtBoBizDate
                    deValueDate.DateTime = dtBoBizDate
                    FillGridDate = True
                End If

            End If
        End If
    End Sub

    Sub NewBondBinding()

    End Sub


End Class
