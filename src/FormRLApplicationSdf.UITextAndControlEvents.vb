' Sets the loan application form's captions, combo items and supertips, and handles its control
' events. The multilingual object MYLanguage supplies the text. The form's shared fields carry
' state between these methods: sMode, m_sLoanAccCode, dtBizDate, sBorrowerCode and sSecAgentCode.
' Combo selections enable or clear dependent fields. Lookup buttons fill lists on demand through
' LoadCMB or open screens that create records. Borrower and security agent selections load their
' details, and collateral rows are bound to gvCollateralMst. Saving runs every validation
' provider, lists the failures in lbWarning, and calls SaveLoanApp only when all of them pass.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_RadarLoan.DSProLonBo

Partial Public Class FormRLApplicationSdf
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub ApplyUIText()
        ' Every caption, combo item and supertip below is read from this one object, so the
        ' language it holds decides the text on the whole form.
        Dim ML As FendarenMultilingual.Class_EN_US = MYLanguage
        Me.Text = ML.Hdr_LoanApp
        ' Only the value "N" shows the new-application header; any other mode, including an empty
        ' one, gets the edit header.
        If sMode = "N" Then
            gcLoanApp.Text = ML.Hdr_NewLoanApp
        Else
            gcLoanApp.Text = ML.Hdr_EditLoanApp
        End If
        lblAccCode.Text = ML.Lbl_LoanAccCode
        lblAppDate.Text = ML.Lbl_ApplicationDate
        btnSave.Text = ML.Btn_Save
        btnCancel.Text = ML.Btn_Cancel
        ' Each supertip is built from a matching Stt_ and Stc_ pair for the same field.
        txtLoanAccCode.SuperTip = ModClientUtility.GetSuperTips(ML.Stt_LoanAccCode, ML.Stc_LoanAccCode)
        dtpAppDate.SuperTip = ModClientUtility.GetSuperTips(ML.Stt_AppDate, ML.Stc_AppDate)
        btnSave.SuperTip = ModClientUtility.GetSuperTips(ML.Stt_Save, ML.Stc_Save)
        btnCancel.SuperTip = ModClientUtility.GetSuperTips(ML.Stt_Cancel, ML.Stc_Cancel)
        xtpLoanInfo.Text = ML.Hdr_TypeAndTerm
        gcLoanInfo.Text = ML.Hdr_TypeAndTermInfo
        lblLoanPurpose.Text = ML.Lbl_LoanPurpose
        lblLoanPurposeOth.Text = ML.Lbl_OtherPlsSpecify
        lblLoanType.Text = ML.Lbl_LoanType
        lblOthLoanType.Text = ML.Lbl_OtherPlsSpecify
        lblLoanNature.Text = ML.Lbl_LoanNature
        lblSyndicateID.Text = ML.Lbl_SyndicationID
        lblCurrencyCode.Text = ML.Lbl_CurrencyCode
        lblProposeAmt.Text = ML.Lbl_ProposedAmt
        lblTotCmitSyn.Text = ML.Lbl_TotCmitSyn
        lblCompanyCmit.Text = ML.Lbl_CompanyCmit
        lblMinCmitAllow.Text = ML.Lbl_MinCmitAllow
        ' Items are appended, not replaced, so calling ApplyUIText more than once would list every
        ' option twice. The order also fixes the index that each option gets.
        cmbLoanPurpose.Properties.Items.Add(ML.Str_Purchase)
        cmbLoanPurpose.Properties.Items.Add(ML.Str_RateNTermRefinance)
        cmbLoanPurpose.Properties.Items.Add(ML.Str_CashOutRefinance)
        cmbLoanPurpose.Properties.Items.Add(ML.Hdr_Other)
        cmbLoanType.Properties.Items.Add(ML.Stt_Islamic)
        cmbLoanType.Properties.Items.Add(ML.Str_Conventional)
        cmbLoanType.Properties.Items.Add(ML.Hdr_Other)
        ' Syndication is added first, so it has index 0; cmbLoanNature_SelectedIndexChanged tests
        ' that index rather than the text.
        cmbLoanNature.Properties.Items.Add(ML.Str_Syndication)
        cmbLoanNature.Properties.Items.Add(ML.Str_PFI)
        cmbLoanPurpose.SuperTip = ModClientUtility.GetSuperTips(ML.Stt_LoanPurpose, ML.Stc_LoanPurpose)
        txtOthLoanPurpose.SuperTip = ModClientUtility.GetSuperTips(
            ML.Stt_OtherPlsSpecify, ML.Stc_SpecifyLoanPurpose)
        cmbLoanNature.SuperTip = ModClientUtility.GetSuperTips(ML.Stt_LoanNature, ML.Stc_LoanNature)
        cmbLoanType.SuperTip = ModClientUtility.GetSuperTips(ML.Stt_LoanType, ML.Stc_LoanType)
        txtOthLoanType.SuperTip = ModClientUtility.GetSuperTips(ML.Stt_OtherPlsSpecify, ML.Stc_SpecifyLoanType)
        txtSyndicateID.SuperTip = ModClientUtility.GetSuperTips(ML.Stt_SyndicationID, ML.Stc_SyndicationID)
        cmbCurrCode.SuperTip = ModClientUtility.GetSuperTips(ML.Stt_CurrencyCode, ML.Stc_CurrencyCode)
        calcProposeAmt.SuperTip = ModClientUtility.GetSuperTips(ML.Stt_ProposedAmt, ML.Stc_ProposedAmt)
        calcTotCmitSyn.SuperTip = ModClientUtility.GetSuperTips(ML.Stt_TotCommitSynd, ML.Stc_TotCommitSynd)
        calcCompanyCmit.SuperTip = ModClientUtility.GetSuperTips(ML.Stt_ComCommit, ML.Stc_ComCommit)
        calcMinCmitAllow.SuperTip = ModClientUtility.GetSuperTips(ML.Stt_MinCommitAllow, ML.Stc_MinCommitAllow)
        xtpBorrower.Text = ML.Hdr_Borrower
        gcBorrowerInfo.Text = ML.Hdr_BorrowerInfo
        lblBorrowerCode.Text = ML.Lbl_BorrowerCode
        lblBorrowerName.Text = ML.Lbl_BorrowerName
        lblAddress.Text = ML.Lbl_Address
        lblContactPerson.Text = ML.Lbl_ContactPerson
        lblContactNo.Text = ML.Lbl_ContactNo
        lblPaidUpCapital.Text = ML.Lbl_PaidUpCapital
        lblRating.Text = ML.Lbl_Rating
        cmbBorrower.SuperTip = ModClientUtility.GetSuperTips(ML.Stt_BorrowerCode, ML.Stc_BorrowerCode)
        xtpOtherLoanInfo.Text = ML.Hdr_Other
        gcOthLoanInfo.Text = ML.Hdr_OtherInfo
        lblClientBankAcc.Text = ML.Lbl_ClientBankAcc
        lblAgreementDate.Text = ML.Lbl_AgreementDate
        lblAvailStartDate.Text = ML.Lbl_AvailStartDate
        lblAvailExpDate.Text = ML.Lbl_AvailExpDate
        lblEstCloseDate.Text = ML.Lbl_EstCloseDate
        lblCmitExpDate.Text = ML.Lbl_CmitExpDate
        lblRateLockDate.Text = ML.Lbl_RateLockDate
        lblFinApprovalDate.Text = ML.Lbl_FinalApprovalDate
        lblConstEndDate.Text = ML.Lbl_ConstEndDate
        lblLeadDayNft.Text = ML.Lbl_LeadDayNft
        lblCountryCal.Text = ML.Lbl_CountryCalendar
        lblAccPolicy.Text = ML.Lbl_AccPolicy
        lblLoanCallable.Text = ML.Lbl_LoanCallable
        lblDateOfSale.Text = ML.Lbl_DateOfSale
        lblSaleAmount.Text = ML.Lbl_SaleAmount
        lblHoldingBasis.Text = ML.Lbl_HoldingBasis
        lblRoundOption.Text = ML.Lbl_RoundOption
        lblRoundDecPoint.Text = ML.Lbl_RoundDecPoint
        lblPrice.Text = ML.Lbl_Price
        lblBasisPtSpread.Text = ML.Lbl_BasisPtSpread
        lblAmortisationPeriod.Text = ML.Lbl_AmortPeriod
        lblIntBasis.Text = ML.Lbl_ExcelBasis
        cmbLoanCallable.Properties.Items.Add(ML.Str_No)
        cmbLoanCallable.Properties.Items.Add(ML.Str_Yes)
        ' These holding basis entries are fixed strings and are not translated with the rest of
        ' the form.
        cmbHoldingBasis.Properties.Items.Add("T - 1")
        cmbHoldingBasis.Properties.Items.Add("T")
        cmbHoldingBasis.Properties.Items.Add("T + 1")
        cmbRoundOption.Properties.Items.Add(ML.Str_RoundToNearest)  '0
        cmbRoundOption.Properties.Items.Add(ML.Str_RoundDown)       '1
        cmbRoundOption.Properties.Items.Add(ML.Str_RoundUp)         '2
        txtClientBankAcc.SuperTip = ModClientUtility.GetSuperTips(ML.Stt_ClientBankAcc, ML.Stc_ClientBankAcc)
        dtpAgreementDate.SuperTip = ModClientUtility.GetSuperTips(ML.Stt_AgreementDate, ML.Stc_AgreementDate)
        dtpAvailStartDate.SuperTip = ModClientUtility.GetSuperTips(ML.Stt_AvailableStartDate, ML.Stc_AvailableStartDate)
        dtpAvailExpDate.SuperTip = ModClientUtility.GetSuperTips(ML.Stt_AvailableExpDate, ML.Stc_AvailableExpDate)
        dtpEstCloseDate.SuperTip = ModClientUtility.GetSuperTips(ML.Stt_EstCloseDate, ML.Stc_EstCloseDate)
        dtpCmitExpDate.SuperTip = ModClientUtility.GetSuperTips(ML.Stt_CommitExpDate, ML.Stc_CommitExpDate)
        dtpRateLockDate.SuperTip = ModClientUtility.GetSuperTips(ML.Stt_RateLockDate, ML.Stc_RateLockDate)
        dtpFinApprovalDate.SuperTip = ModClientUtility.GetSuperTips(ML.Stt_FinalApprovalDate, ML.Stc_FinalApprovalDate)
        dtpContEndDate.SuperTip = ModClientUtility.GetSuperTips(ML.Stt_ConstructEndDate, ML.Stc_ConstructEndDate)
        txtLeadDayNft.SuperTip = ModClientUtility.GetSuperTips(ML.Stt_LeadDayNotice, ML.Stc_LeadDayNotice)
        cmbCountryCal.SuperTip = ModClientUtility.GetSuperTips(ML.Stt_CountryCal, ML.Stc_CountryCal)
        txtAccPolicy.SuperTip = ModClientUtility.GetSuperTips(ML.Stt_AccPolicy, ML.Stc_AccPolicy)
        cmbLoanCallable.SuperTip = ModClientUtility.GetSuperTips(ML.Stt_LoanCallable, ML.Stc_LoanCallable)
        dtpDateOfSale.SuperTip = ModClientUtility.GetSuperTips(ML.Stt_DateOfSale, ML.Stc_DateOfSale)
        calcSaleAmount.SuperTip = ModClientUtility.GetSuperTips(ML.Stt_SaleAmount, ML.Stc_SaleAmount)
        cmbHoldingBasis.SuperTip = ModClientUtility.GetSuperTips(ML.Stt_HoldingBasis, ML.Stc_HoldingBasis)
        cmbRoundOption.SuperTip = ModClientUtility.GetSuperTips(ML.Stt_RoundOption, ML.Stc_RoundOption)
        txtRoundDecPoint.SuperTip = ModClientUtility.GetSuperTips(ML.Stt_RoundingDecimals, ML.Stc_RoundingDecimals)
        calcPrice.SuperTip = ModClientUtility.GetSuperTips(ML.Stt_LoanPrice, ML.Stc_LoanPrice)
        calcBasisPtSpread.SuperTip = ModClientUtility.GetSuperTips(ML.Stt_BasisPtSpread, ML.Stc_BasisPtSpread)
        txtAmortisationPeriod.SuperTip = ModClientUtility.GetSuperTips(ML.Stt_AmortPeriod, ML.Stc_AmortPeriod)
        cmbIntBasis.SuperTip = ModClientUtility.GetSuperTips(ML.Stt_ExcelBasis, ML.Stc_ExcelBasis)
        xtpSecAgent.Text = ML.Hdr_SecAgent
        gcSecAgent.Text = ML.Hdr_SecAgentInfo
        lblSecAgentCode.Text = ML.Lbl_SecAgentCode
        lblSecAgentName.Text = ML.Lbl_SecAgentName
        lblSAAddress.Text = ML.Lbl_Address
        lblSAContactPerson.Text = ML.Lbl_ContactPerson
        lblSAContactNo.Text = ML.Lbl_ContactNo
        ' No is added before Yes, so Yes has index 1; btnSave_Click checks collateral rows only
        ' when SelectedIndex is 1.
        cmbCollateral.Properties.Items.Add(ML.Str_No)
        cmbCollateral.Properties.Items.Add(ML.Str_Yes)
        cmbSecAgentCode.SuperTip = ModClientUtility.GetSuperTips(ML.Stt_SecAgentCode, ML.Stc_SecAgentCode)
        xtpCollateral.Text = ML.Stt_Collateral
        ' These collateral captions are fixed English strings and do not come from the language
        ' object.
        gcCollateral.Text = "Collateral Information"
        gcCollateralDetails.Text = "Collateral Details"
        lblCollateral.Text = ML.Lbl_Collateral
        cmbCollateral.SuperTip = ModClientUtility.GetSuperTips(ML.Stt_Collateral, ML.Stc_Collateral)
        gccCAssetClass.Caption = "Asset Class"
        gccCValue.Caption = "Asset Value"
        gccCSecurityRatio.Caption = "Security Ratio"
        gccCLastValueDate.Caption = "Last Value Date"
        gccCRemarks.Caption = "Remarks"
        btnAddCollateral.Text = "Add Collateral"
        btnDelCollateral.Text = "Delete Collateral"
        xtpRemarks.Text = ML.Stt_Remarks
        gcRemarks.Text = ML.Stt_Remarks
        lblOtherTerms.Text = ML.Lbl_OtherTerm
        lblRemarks.Text = ML.Lbl_Remarks
        mmOtherTerms.SuperTip = ModClientUtility.GetSuperTips(ML.Stt_OtherTerm, ML.Stc_OtherTerm)
        mmRemarks.SuperTip = ModClientUtility.GetSuperTips(ML.Stt_Remarks, ML.Stc_Remarks)
    End Sub


    ''' <summary>
    ''' Clears the binding, fetches the collateral rows for m_sLoanAccCode from the loan service,
    ''' rebinds the grid and resizes the columns to fit the new data.
    ''' </summary>
    Private Sub LoadCollateralMst()
        gcCollateralMst.DataSource = Nothing

        ' The empty table created here is replaced at once by the table the service returns.
        Dim dtCollateralMst As New BoLonCollateralMstDataTable
        dtCollateralMst = FendarenServices.RadarLoanService.GetCollateralMst(m_sLoanAccCode)
        gcCollateralMst.DataSource = dtCollateralMst

        gvCollateralMst.BestFitColumns()
    End Sub

    ''' <summary>
    ''' Appends a row to the collateral grid and seeds its defaults. Each SetFocusedRowCellValue
    ''' writes to the new row because AddNewRow leaves that row focused.
    ''' </summary>
    Private Sub AddNewCollateralGrid()
        With gvCollateralMst
            .AddNewRow()
            ' The row takes its loan account code from the text box as it is now, so it matches
            ' what the user sees on the form.
            .SetFocusedRowCellValue(gccCLoanAccCode, txtLoanAccCode.Text)
            ' An empty asset class is a placeholder; a save with collateral set to Yes will fail
            ' until the user fills it in.
            .SetFocusedRowCellValue(gccCAssetClass, "")
            .SetFocusedRowCellValue(gccCRemarks, "")
            .SetFocusedRowCellValue(gccCSecurityRatio, 0)
            ' The last value date defaults to the business date, and the security ratio and value
            ' start at zero.
            .SetFocusedRowCellValue(gccCLastValueDate, dtBizDate)
            .SetFocusedRowCellValue(gccCValue, 0)
        End With
    End Sub
    Private Sub cmbLoanPurpose_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLoanPurpose.SelectedIndexChanged
        Try
            ' The late-bound compare enables the field only when the selected text equals "Other".
            ' The list item itself comes from ML.Hdr_Other, so this branch runs only when that
            ' text reads "Other". Any other choice disables the field and greys it out.
            If sender.editvalue = "Other" Then
                txtOthLoanPurpose.Enabled = True
                txtOthLoanPurpose.Focus()
                txtOthLoanPurpose.BackColor = Color.White
            Else
                txtOthLoanPurpose.Enabled = False
                txtOthLoanPurpose.BackColor = Color.WhiteSmoke
            End If
        Catch ex As Exception
            ' The exception goes to the PresentationPolicy handler, and it is rethrown only when
            ' the handler returns True.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub cmbLoanType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLoanType.SelectedIndexChanged
        Try
            ' This follows the same rule as the loan purpose combo: only the text "Other" opens
            ' the specify box for the loan type.
            If sender.editvalue = "Other" Then
                txtOthLoanType.Enabled = True
                txtOthLoanType.Focus()
                txtOthLoanType.BackColor = Color.White
            Else
                txtOthLoanType.Enabled = False
                txtOthLoanType.BackColor = Color.WhiteSmoke
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub cmbLoanNature_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLoanNature.SelectedIndexChanged
        Try
            ' Index 0 is the Syndication item. Only that choice lets the user enter a syndication
            ' ID and the total syndicated commitment.
            If cmbLoanNature.SelectedIndex = 0 Then
                txtSyndicateID.Enabled = True
                calcTotCmitSyn.Enabled = True
                txtSyndicateID.BackColor = Color.White
                calcTotCmitSyn.BackColor = Color.White
            Else
                ' Both values are cleared before the fields are disabled, so switching away from
                ' Syndication does not leave the earlier entries in the disabled fields.
                txtSyndicateID.Text = ""
                calcTotCmitSyn.Value = 0
                txtSyndicateID.Enabled = False
                calcTotCmitSyn.Enabled = False
                txtSyndicateID.BackColor = Color.WhiteSmoke
                calcTotCmitSyn.BackColor = Color.WhiteSmoke
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Handles the two kinds of lookup-combo button. The Combo button reloads the list through
    ''' LoadCMB with no filter and then opens the popup, so the list is filled only when needed. The
    ''' Plus button opens a screen that creates a record, chosen by the control's name.
    ''' </summary>
    Private Sub cmbControl_ButtonPressed(sender As Object, e As ButtonPressedEventArgs)
        Try
            If (e.Button.Kind = ButtonPredefines.Combo) Then
                Call LoadCMB(sender, Nothing)
                sender.ShowPopup()
            ElseIf e.Button.Kind = ButtonPredefines.Plus Then
                ' UCase makes the name match ignore case, so a control named cmbCurrCode matches
                ' the case "CMBCURRCODE".
                Select Case UCase(sender.Name)
                    Case "CMBCURRCODE"
                        ' A currency or country created here appears in the list the next time the
                        ' Combo button reloads it.
                        Call AutoWizard.ShowNewRecord("IaaAAACurrencySdf")
                    Case "CMBCOUNTRYCAL"
                        Call AutoWizard.ShowNewRecord("IaaAAACountrySdf")
                    Case "CMBBORROWER"
                        ' The borrower dialog is modal. The new code is read into sBorrowerCode
                        ' after the dialog closes and is then set on the combo. Dispose is called
                        ' explicitly because a form shown with ShowDialog is not disposed when it
                        ' closes.
                        Dim frm As New FormRLBorrowerSdf()
                        frm.ShowDialog()
                        frm.GetBorrowerCode(sBorrowerCode)
                        frm.Dispose()
                        cmbBorrower.SetMyValue(sBorrowerCode)
                    Case "CMBSECAGENTCODE"
                        ' The security agent follows the same pattern as the borrower: open the
                        ' modal dialog, read back the code, dispose the form, then select the code
                        ' in the combo.
                        Dim frm As New FormRLSecAgentSdf()
                        frm.ShowDialog()
                        frm.GetSecAgentCode(sSecAgentCode)
                        frm.Dispose()
                        cmbSecAgentCode.SetMyValue(sSecAgentCode)
                End Select
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the user types text that is not in the list. The typed text is passed to LoadCMB
    ''' as a filter and the popup is reopened with the matching items.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(sender As Object, e As ProcessNewValueEventArgs)
        Try
            ' Comparing a string to Nothing in VB treats Nothing as an empty string, so typing
            ' nothing, or clearing the text, does not start a reload.
            If sender.Text <> Nothing Then
                Call LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves both combos and uses the control's name to choose which details to load
    ''' for the chosen code.
    ''' </summary>
    Private Sub cmb_EditValueChanged(sender As Object, e As EventArgs) Handles cmbBorrower.EditValueChanged, cmbSecAgentCode.EditValueChanged
        Try
            ' An empty or cleared selection skips loading, so the detail fields keep whatever they
            ' last showed.
            If sender.EditValue <> "" Then
                Select Case UCase(sender.Name)
                    Case "CMBBORROWER"
                        Call LoadBorrower(sender.EditValue)
                    Case "CMBSECAGENTCODE"
                        Call LoadSecAgent(sender.EditValue)
                End Select
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Every validation provider is run, even after one fails, so all missing sections are listed
    ''' together. For example, gaps on both the borrower and other pages add two warnings before the
    ''' failure message appears.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            Dim bCheck As Boolean = True
            ' Warnings from an earlier save attempt are removed, so the list shows only the
            ' current problems.
            lbWarning.Items.Clear()
            If Not dvpAccCode.Validate Then
                lbWarning.Items.Add(MYLanguage.Stc_LoanAccCode)
                bCheck = False
            End If
            If Not dvpLoanInfo.Validate Then
                lbWarning.Items.Add(MYLanguage.Str_MissingInfoTypeNTerm)
                bCheck = False
            End If
            If Not dvpBorrower.Validate Then
                lbWarning.Items.Add(MYLanguage.Str_MissingInfoBorrower)
                bCheck = False
            End If
            If Not dvpOther.Validate Then
                lbWarning.Items.Add(MYLanguage.Str_MissingInfoOther)
                bCheck = False
            End If
            If Not dvpCollateral.Validate Then
                lbWarning.Items.Add(MYLanguage.Str_MissingInfoCollateral)
                bCheck = False
            Else
                ' Collateral rows are checked only when the provider passes and Collateral is set
                ' to Yes (index 1).
                If cmbCollateral.SelectedIndex = 1 Then
                    ' If the grid has no rows, the loop does not run, so Yes with no collateral
                    ' rows raises no row warning here.
                    For i As Integer = 0 To gvCollateralMst.RowCount - 1
                        If gvCollateralMst.GetRowCellValue(i, gccCAssetClass) = "" Then
                            ' Row numbers are shown counting from one, so the grid row at index 0
                            ' is reported as "row 1".
                            lbWarning.Items.Add("Missing information(s) at COLLATERAL page - Invalid asset class at row " & (i + 1))
                            bCheck = False
                        End If
                    Next
                End If

            End If
            If bCheck Then
                ' SaveLoanApp is reached only when every check above has left bCheck True.
                SaveLoanApp()
            Else
                MessageBox.Show(MYLanguage.Str_SaveLoanAppFail, MYLanguage.Hdr_Failed, MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' The form stays open after a failed save, so the user can correct the fields
                ' named in lbWarning.
                Exit Sub
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Try
            ' Cancel closes the form without any validation or save.
            Me.Close()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub xtcLoanApp_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles xtcLoanApp.SelectedPageChanged

    End Sub

End Class
