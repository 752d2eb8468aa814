' Fills the corporate-principal tab of the fund principal form from service lookups. It also
' handles the events for the tax-residency grid and for the "same address" and "others investment"
' check boxes. LoadCorporate looks the principal up by fund code when m_Code is set, otherwise by
' principal code, and copies the first returned row into the controls. With a principal code it
' then loads that principal's tax-payer rows into GridControl2, and with a fund code it loads
' tagging and investment-criteria data. DTCorporateTax is shared: LoadCorporate and
' LoadCorporateTax bind it to GridControl2, LoadDataToGrid reads it back from the grid and appends
' a blank row, and the Insert, Delete and CustomRowCellEdit handlers edit that grid.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenCommonLib
Imports FendarenServiceRef

Partial Public Class FormFundPrincipal
    Inherits XtraForm

    ''' <summary>
    ''' Reads m_Code, m_PrincipalCode and m_EditMode, so these must be set before the call. When
    ''' both codes are empty nothing is fetched and every control keeps its current value.
    ''' Exceptions go to the "PresentationPolicy" exception policy, which decides whether they are
    ''' rethrown.
    ''' </summary>
    Private Sub LoadCorporate()
        Try

            If m_Code <> "" Or m_PrincipalCode <> "" Then

                ' The fund code takes precedence: if both codes are set, the lookup is by fund
                ' code, and the principal-code-only steps below (Duplicate handling and loading
                ' the tax grid) are skipped.
                If m_Code <> "" Then
                    DTCorporate = FendarenServices.SDFTranService.GetAmlaPrincipalByFundCode(m_Code)
                Else
                    DTCorporate = FendarenServices.SDFTranService.GetAmlaPrincipalByPrincipal(m_PrincipalCode)
                End If
                ' Only row 0 is used. With no rows the principal controls keep their earlier
                ' values, but the tagging and investment-criteria lookups further down still run
                ' when m_Code is set.
                If DTCorporate.Rows.Count > 0 Then
                    If m_Code <> "" Then
                        TxtCorporatePrincipal.EditValue = DTCorporate(0).Principal.ToString
                    Else
                        ' In Duplicate mode the check box is made visible and the principal box
                        ' gets what RunningCode returns for the existing code, not the existing
                        ' code itself.
                        If m_EditMode = "Duplicate" Then
                            CheckCorporatePrincipal.Visible = True
                            TxtCorporatePrincipal.EditValue = RunningCode(DTCorporate(0).Principal.ToString)
                        Else
                            TxtCorporatePrincipal.EditValue = DTCorporate(0).Principal.ToString
                        End If

                    End If
                    ' The principal code is locked after loading, whichever branch set it.
                    TxtCorporatePrincipal.Enabled = False
                    TxtCorporateName.EditValue = DTCorporate(0).Firstname
                    TxtCompanyRegNo.EditValue = DTCorporate(0).ComRegNo.ToString
                    TxtNatureOfBusiness.EditValue = DTCorporate(0).NatureOfBusiness.ToString
                    dtInceptionDate.EditValue = DTCorporate(0).InceptionDate
                    ' Only these three exact texts are entries of CmbCorpStatus. Any other stored
                    ' text is shown as "Others", with the raw text in TxtOtherStatus. For example,
                    ' a stored "Partnership" gives CmbCorpStatus = "Others" and TxtOtherStatus =
                    ' "Partnership". The match is exact, so a value differing only in case or
                    ' spacing also falls to Others.
                    If DTCorporate(0).CorporateStatus.ToString = "Incorporated in Malaysia, Bumiputera Controlled" Or
                        DTCorporate(0).CorporateStatus.ToString = "Incorporated in Malaysia, Non-Bumipurtera Controlled" Or
                        DTCorporate(0).CorporateStatus.ToString = "Incorporated Outside Malaysia" Then
                        CmbCorpStatus.EditValue = DTCorporate(0).CorporateStatus.ToString
                        ' Only the matched branch disables and greys the free-text box; the Others
                        ' branch leaves its enabled state and colour as they were.
                        TxtOtherStatus.Enabled = False
                        TxtOtherStatus.BackColor = System.Drawing.Color.LightGray
                    Else
                        CmbCorpStatus.EditValue = "Others"
                        TxtOtherStatus.EditValue = DTCorporate(0).CorporateStatus.ToString
                    End If
                    ' Same mapping as the status above: three exact income-source texts go
                    ' straight into the combo, and anything else becomes "Others" with the raw
                    ' text in TxtCorporateOthers.
                    If DTCorporate(0).CorporateIncomeSource.ToString = "Disposal of non-core business/ assets/ Investments" Or
                        DTCorporate(0).CorporateIncomeSource.ToString = "Fund raising exercise such as rights issue" Or
                        DTCorporate(0).CorporateIncomeSource.ToString = "Cash in hand/ surplus fund/ working capital" Then

                        CmbCorpIncomeSource.EditValue = DTCorporate(0).CorporateIncomeSource.ToString
                        TxtCorporateOthers.Enabled = False
                        TxtCorporateOthers.BackColor = System.Drawing.Color.LightGray
                    Else
                        CmbCorpIncomeSource.EditValue = "Others"
                        TxtCorporateOthers.EditValue = DTCorporate(0).CorporateIncomeSource.ToString
                    End If
                    CmbEntityType.EditValue = DTCorporate(0).EntityType.ToString
                    TxtDepartment.EditValue = DTCorporate(0).Department.ToString
                    txtCorpEstNetWorth.EditValue = DTCorporate(0).EstimatedNetWorth
                    txtCorpFaxNo.EditValue = DTCorporate(0).EmployerFax
                    txtCorpMobile.EditValue = DTCorporate(0).Mobile
                    txtCorpDomesticBorrow.EditValue = DTCorporate(0).DomesticBorrow
                    cmbCorpCountryOfRegistration.SetMyValue(DTCorporate(0).EmployerCountry)

                    TxtCorporateTelephone.EditValue = DTCorporate(0).CorporateTel
                    TxtCorporateEmail.EditValue = DTCorporate(0).Email
                    TxtCorporateMailAddress.EditValue = DTCorporate(0).MailingAddress.ToString
                    TxtCorporateMailPostcode.EditValue = DTCorporate(0).MailingPostCode.ToString
                    CmbCorporateMailCountry.SetMyValue(DTCorporate(0).MailingCountry.ToString)
                    CmbCorporateMailState.SetMyValue(DTCorporate(0).MailingState.ToString)
                    CmbCorporateMailCity.SetMyValue(DTCorporate(0).MailingCity.ToString)
                    TxtCorporateAddress.EditValue = DTCorporate(0).Address.ToString
                    TxtCorporatePostcode.EditValue = DTCorporate(0).PostCode.ToString
                    CmbCorporateCountry.SetMyValue(DTCorporate(0).Country.ToString)
                    CmbCorporateState.SetMyValue(DTCorporate(0).State.ToString)
                    CmbCorporateCity.SetMyValue(DTCorporate(0).City.ToString)
                    CmbTaxDeclareCorporate.EditValue = DTCorporate(0).TaxDeclare.ToString
                    TxtContactPerson1.EditValue = DTCorporate(0).ContactPerson1.ToString
                    TxtContactPerson2.EditValue = DTCorporate(0).ContactPerson2.ToString
                    TxtDesignationCP1.EditValue = DTCorporate(0).DesignationCP1.ToString
                    TxtDesignationCP2.EditValue = DTCorporate(0).DesignationCP2.ToString
                    TxtCorpSecondIdentifierID.EditValue = DTCorporate(0).SecondIdentifierID.ToString
                    dtpCorpSecondIdentifierMaturityDT.EditValue = DTCorporate(0).SecondIdentifierMaturityDT
                    CmbCorpCompanyID.setmyValue(DTCorporate(0).qCompanyID.ToString)
                    ' The stored status is trimmed before comparing. "A" selects index 0, and any
                    ' other value selects index 1.
                    If Trim(DTCorporate(0).ClientStatus.ToString) = "A" Then
                        CmbCorpClientStatus.SelectedIndex = 0
                    Else
                        CmbCorpClientStatus.SelectedIndex = 1
                    End If
                    ' RelatedOrNot and EPFIslamic are compared as text against "False", so index 0
                    ' stands for False and any other text, such as "True", gives index 1.
                    If Trim(DTCorporate(0).RelatedOrNot.ToString) = "False" Then
                        CmbCorpRelatedOrNot.SelectedIndex = 0
                    Else
                        CmbCorpRelatedOrNot.SelectedIndex = 1
                    End If
                    If Trim(DTCorporate(0).EPFIslamic.ToString) = "False" Then
                        CmbCorpEPFIslamic.SelectedIndex = 0
                    Else
                        CmbCorpEPFIslamic.SelectedIndex = 1
                    End If
                    ' AutoEmail is used directly as the item index, so the stored number must be a
                    ' valid index of CmbCorpAutoEmail's items.
                    CmbCorpAutoEmail.SelectedIndex = DTCorporate(0).AutoEmail
                    dtpCorpEPFIslamicEffectiveDate.EditValue = DTCorporate(0).EPFIslamicEffectiveDate
                    ceCorpCoolingOffCount.EditValue = DTCorporate(0).CoolingCount
                    TxtCorpTContactPerson.EditValue = DTCorporate(0).TContactPerson.ToString
                    TxtCorpTDesignation.EditValue = DTCorporate(0).TDesignation.ToString
                    TxtCorpTICNumber.EditValue = DTCorporate(0).TICNumber.ToString
                    TxtCorpTTel.EditValue = DTCorporate(0).TTel.ToString
                    TxtCorpTMobile.EditValue = DTCorporate(0).TMobile.ToString
                    TxtCorpTEmail.EditValue = DTCorporate(0).TEmail.ToString
                    TxtCorpTSecContactPerson.EditValue = DTCorporate(0).TSecContactPerson.ToString
                    TxtCorpTSecDesignation.EditValue = DTCorporate(0).TSecDesignation.ToString
                    TxtCorpTSecICNumber.EditValue = DTCorporate(0).TSecICNumber.ToString
                    TxtCorpTSecTel.EditValue = DTCorporate(0).TSecTel.ToString
                    TxtCorpTSecMobile.EditValue = DTCorporate(0).TSecMobile.ToString
                    TxtCorpTSecEmail.EditValue = DTCorporate(0).TSecEmail.ToString
                    txtSourceOfFund.EditValue = DTCorporate(0).SourceOfFund.ToString
                    txtAuthorizedCapital.EditValue = DTCorporate(0).AuthorizedCapital.ToString
                    txtPaidUpCapital.EditValue = DTCorporate(0).PaidUpCapital.ToString
                    CmbCorpClientTier.setmyValue(DTCorporate(0).ClientTier.ToString)
                    CmbRiskCorp.EditValue = DTCorporate(0).Risk.ToString
                    ' The tax-residency grid is editable only for the two declarations that
                    ' mention residency with other countries; every other declaration disables it.
                    If DTCorporate(0).TaxDeclare = "Tax resident of Malaysia and have tax residency with other countries" Or
                        DTCorporate(0).TaxDeclare = "Not tax resident of Malaysia and have tax residency with other countries" Then
                        GridControl2.Enabled = True
                    Else
                        GridControl2.Enabled = False
                    End If
                    ' Tax rows are fetched only when loading by principal code. The control-person
                    ' argument "N/A" matches the ControlPerson value LoadDataToGrid writes into
                    ' new rows, so the grid shows the corporate's own tax rows.
                    If m_PrincipalCode <> "" Then

                        DTCorporateTax = FendarenServices.SDFTranService.GetAmlaTaxPayerByPrincipalAndControlPerson(DTCorporate(0).Principal.ToString(), "N/A")
                        ' If the principal code is empty, a blank row is appended through
                        ' LoadDataToGrid so the user has a row to fill. Otherwise the fetched rows
                        ' are shown as they are and the grid takes focus.
                        If DTCorporate(0).Principal.ToString() <> "" Then
                            GridControl2.DataSource = DTCorporateTax
                            GridView2.BestFitColumns()
                            GridControl2.Focus()
                        Else
                            GridControl2.DataSource = DTCorporateTax
                            GridView2.BestFitColumns()
                            LoadDataToGrid()
                        End If

                    End If

                End If


                ' Tagging and investment criteria are loaded only when the form was opened with a
                ' fund code.
                If m_Code <> "" Then
                    ' The principal is read from TxtCorporatePrincipal, so this relies on the fill
                    ' above. If no principal row was found, whatever the box already held is used.
                    DTAmlaTagging = FendarenServices.SDFTranService.GetAmlaTaggingByFundNPrincipal(m_Code, TxtCorporatePrincipal.Text)
                    If DTAmlaTagging.Rows.Count > 0 Then
                        TxtTagControlPerson.Text = DTAmlaTagging.Item(0).ControlPerson
                        TxtRelationship.Text = DTAmlaTagging.Item(0).Relationship
                        ' BeneficialFlag and Rank are taken directly as combo indexes, so their
                        ' stored values must be valid positions in those combos.
                        CmbBeneficialFlag.SelectedIndex = DTAmlaTagging.Item(0).BeneficialFlag
                        CmbTagRank.SelectedIndex = DTAmlaTagging.Item(0).Rank
                    End If


                    ' As with the principal, only the first investment-criteria row is used.
                    DTInvestmentCriteria = FendarenServices.SDFTranService.GetAmlaInvestmentCriteriaByFundCode(m_Code)
                    If DTInvestmentCriteria.Rows.Count > 0 Then
                        ' Any mandate other than exactly "Discretionary" selects the second radio
                        ' option.
                        If DTInvestmentCriteria(0).InvestmentMandate = "Discretionary" Then
                            RadioGroup2.SelectedIndex = 0
                        Else

                            RadioGroup2.SelectedIndex = 1
                        End If
                        TxtInitialInvesmentAmt.EditValue = DTInvestmentCriteria(0).InvestmentAmount.ToString
                        ' The text "N/A" means no other investment, so the box is unchecked,
                        ' disabled and greyed. Any other text checks it, enables it with the same
                        ' yellow used by the ChkOthers handler, and shows the text.
                        If DTInvestmentCriteria(0).OthersInvestment = "N/A" Then
                            ChkOthers.Checked = False
                            TxtOthersInvestment.Enabled = False
                            TxtOthersInvestment.BackColor = System.Drawing.Color.LightGray
                        Else
                            ChkOthers.Checked = True
                            TxtOthersInvestment.Enabled = True
                            TxtOthersInvestment.BackColor = System.Drawing.Color.LightGoldenrodYellow
                            TxtOthersInvestment.EditValue = DTInvestmentCriteria(0).OthersInvestment.ToString
                        End If
                        ' Each asset-class flag checks its box only when it equals 1; any other
                        ' value, such as 0, unchecks it.
                        If DTInvestmentCriteria(0).CashInvestment = 1 Then
                            ChkCash.Checked = True
                        Else
                            ChkCash.Checked = False
                        End If
                        If DTInvestmentCriteria(0).BondInvestment = 1 Then
                            ChkBond.Checked = True
                        Else
                            ChkBond.Checked = False
                        End If
                        If DTInvestmentCriteria(0).StockInvestment = 1 Then
                            ChkStock.Checked = True
                        Else
                            ChkStock.Checked = False
                        End If
                        If DTInvestmentCriteria(0).UnitTrustInvestment = 1 Then
                            ChkUnitTrust.Checked = True
                        Else
                            ChkUnitTrust.Checked = False
                        End If
                        If DTInvestmentCriteria(0).ForeignSecInvestment = 1 Then
                            ChkForeignSec.Checked = True
                        Else
                            ChkForeignSec.Checked = False
                        End If
                        If DTInvestmentCriteria(0).EthicalFundInvestment = 1 Then
                            ChkEthicalFund.Checked = True
                        Else
                            ChkEthicalFund.Checked = False
                        End If
                        If DTInvestmentCriteria(0).SyariahStockInvestment = 1 Then
                            ChkSyariahStock.Checked = True
                        Else
                            ChkSyariahStock.Checked = False
                        End If
                        If DTInvestmentCriteria(0).IPOInvestment = 1 Then
                            ChkIPO.Checked = True
                        Else
                            ChkIPO.Checked = False
                        End If

                    End If
                End If

            End If


        Catch ex As Exception
            ' The named policy decides the outcome. When it returns True, the original exception
            ' is rethrown with its stack. Otherwise the error is swallowed and loading stops at
            ' the failing step, leaving the tab partly filled.
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If

        End Try

    End Sub


    ''' <summary>
    ''' Binds DTCorporateTax to GridControl2 and appends a blank row through LoadDataToGrid in both
    ''' branches. The only difference is that the grid takes focus when the table already had rows.
    ''' DTCorporateTax must have been set beforehand, for example by LoadCorporate loading by
    ''' principal code; otherwise reading Rows fails and the error goes to the policy.
    ''' </summary>
    Private Sub LoadCorporateTax()
        Try

            If DTCorporateTax.Rows.Count > 0 Then
                GridControl2.DataSource = DTCorporateTax
                GridView2.BestFitColumns()
                LoadDataToGrid()
                GridControl2.Focus()
            Else
                GridControl2.DataSource = DTCorporateTax
                GridView2.BestFitColumns()
                LoadDataToGrid()
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Reads the table back from GridControl2.DataSource, so the grid must already be bound to a
    ''' DataTable with the Principal, ControlPerson, qCountryID, TIN, Reason and ReasonDetails
    ''' columns. The new row carries the trimmed principal code, or an empty string when the box has
    ''' no value. ControlPerson is set to "N/A", the same value used when fetching corporate tax
    ''' rows. The remaining fields start empty for the user to fill.
    ''' </summary>
    Private Sub LoadDataToGrid()

        Try
            DTCorporateTax = GridControl2.DataSource
            Dim rowCorpTax As DataRow
            rowCorpTax = DTCorporateTax.NewRow
            rowCorpTax("Principal") = IIf(TxtCorporatePrincipal.EditValue Is Nothing, "", Trim(TxtCorporatePrincipal.EditValue))
            rowCorpTax("ControlPerson") = "N/A"
            rowCorpTax("qCountryID") = ""
            rowCorpTax("TIN") = ""
            rowCorpTax("Reason") = ""
            rowCorpTax("ReasonDetails") = ""
            DTCorporateTax.Rows.Add(rowCorpTax)
            GridControl2.Focus()
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Each Insert key release appends one blank row through LoadCorporateTax, which also rebinds
    ''' the grid and refits its columns.
    ''' </summary>
    Private Sub GridView2_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try
            If e.KeyCode = Keys.Insert Then
                LoadCorporateTax()
                e.Handled = True
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Only a Yes answer removes the row, and it is the row focused in the view that raised the
    ''' event, so the removal reaches the bound tax table through that view.
    ''' </summary>
    Private Sub GridView2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyDown
        If e.KeyCode = Keys.Delete Then
            If MessageBox.Show("Delete row?", "Confirmation", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                Dim View As GridView = CType(sender, GridView)
                View.DeleteRow(View.FocusedRowHandle)
            End If
        End If
    End Sub

    Private Sub GridView2_CustomRowCellEdit(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles GridView2.CustomRowCellEdit
        Try
            ' Only the cell in the focused row gets the country
            ' lookup. The list is fetched again on every call for that cell.
            If e.Column.FieldName = "qCountryID" And e.RowHandle = GridView2.FocusedRowHandle Then

                cmbCountryIDCP.DataSource = FendarenServices.UtilityService.GetLookUpData("qCountryID|CountryName", "aaAAACountrySdf", Nothing, Nothing, Nothing, Nothing)
                ' Both members are qCountryID, so the cell shows and stores the country ID; the
                ' CountryName column is fetched but is not the cell text.
                cmbCountryIDCP.DisplayMember = "qCountryID"
                cmbCountryIDCP.ValueMember = "qCountryID"
                GridControl2.RepositoryItems.Add(cmbCountryIDCP)
                e.RepositoryItem = cmbCountryIDCP
            End If

            ' The Reason cell of the focused row gets a fixed lookup of codes A, B and C with
            ' their descriptions, built anew on each call. Because Reason is both the value and
            ' display member, the cell stores only the letter, for example "C" for "Unable to
            ' obtain TIN".
            If e.Column.FieldName = "Reason" And e.RowHandle = GridView2.FocusedRowHandle Then
                Dim dtTransfer As New DataTable
                dtTransfer.TableName = "dtTransfer"
                dtTransfer.Columns.Add("Reason")
                dtTransfer.Columns.Add("Details")
                dtTransfer.Rows.Add("A", "The country does not issue TINs")
                dtTransfer.Rows.Add("B", "No TIN is required")
                dtTransfer.Rows.Add("C", "Unable to obtain TIN")

                cmbReasonCPLookup.DataSource = dtTransfer
                cmbReasonCPLookup.ValueMember = "Reason"
                cmbReasonCPLookup.DisplayMember = "Reason"
                GridControl2.RepositoryItems.Add(cmbReasonCPLookup)
                e.RepositoryItem = cmbReasonCPLookup
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try

    End Sub


    ''' <summary>
    ''' Checking copies the mailing address, postcode, city, state and country into the residential
    ''' fields and disables them through EnableControl with the "Address" group. Unchecking clears
    ''' those fields and enables them again, so anything typed there before checking is lost.
    ''' </summary>
    Private Sub CheckEditSameAdd_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckEditSameAdd.CheckedChanged
        Try
            If CheckEditSameAdd.Checked Then
                TxtAddress.Text = TxtMailingAddress.Text
                TxtPostcode.Text = TxtMailingPostcode.Text
                CmbCity.SetMyValue(Me.CmbMailCity.EditValue)
                CmbState.SetMyValue(Me.CmbMailState.EditValue)
                CmbCountry.SetMyValue(Me.CMBMailCountry.EditValue)
                EnableControl(False, "Address")
            Else
                TxtAddress.Text = ""
                TxtPostcode.Text = ""
                Me.CmbCity.EditValue = ""
                Me.CmbState.EditValue = ""
                Me.CmbCountry.EditValue = ""
                EnableControl(True, "Address")
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Unchecking also clears the text so no other-investment entry remains. The enabled state and
    ''' colours match those LoadCorporate sets from the stored OthersInvestment value.
    ''' </summary>
    Private Sub CheckEditOthersInvestment_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkOthers.CheckedChanged
        Try
            If ChkOthers.Checked = True Then
                TxtOthersInvestment.Enabled = True
                TxtOthersInvestment.BackColor = System.Drawing.Color.LightGoldenrodYellow
            Else
                TxtOthersInvestment.Enabled = False
                TxtOthersInvestment.BackColor = System.Drawing.Color.LightGray
                TxtOthersInvestment.Text = ""
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Joint-applicant version of the same-address handler: checking copies the joint applicant's
    ''' mailing fields into the address fields and disables the "JAAddress" group, and unchecking
    ''' clears and re-enables them.
    ''' </summary>
    Private Sub CheckEditSameAddJointApplicant_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckEditSameAddJointApplicant.CheckedChanged
        Try
            If CheckEditSameAddJointApplicant.Checked Then
                TxtJointApplicantAddress.Text = TxtJointApplicantMailAddress.Text
                TxtJointApplicantPostcode.Text = TxtJointApplicantMailPostcode.Text
                CmbJointApplicantCity.SetMyValue(Me.CmbJointApplicantMailCity.EditValue)
                CmbJointApplicantState.SetMyValue(Me.CmbJointApplicantMailState.EditValue)
                CmbJointApplicantCountry.SetMyValue(Me.CmbJointApplicantMailCountry.EditValue)
                EnableControl(False, "JAAddress")
            Else
                TxtJointApplicantAddress.Text = ""
                TxtJointApplicantPostcode.Text = ""
                Me.CmbJointApplicantCity.EditValue = ""
                Me.CmbJointApplicantState.EditValue = ""
                Me.CmbJointApplicantCountry.EditValue = ""
                EnableControl(True, "JAAddress")
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Corporate version of the same-address handler, using the "CorporateAddress" group.
    ''' LoadCorporate fills both corporate address sets separately and does not set this box, so
    ''' loading a record leaves the box and the field states unchanged.
    ''' </summary>
    Private Sub CheckEditSameAddCorporate_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckEditSameAddCorporate.CheckedChanged
        Try
            If CheckEditSameAddCorporate.Checked Then
                TxtCorporateAddress.Text = TxtCorporateMailAddress.Text
                TxtCorporatePostcode.Text = TxtCorporateMailPostcode.Text
                CmbCorporateCity.SetMyValue(Me.CmbCorporateMailCity.EditValue)
                CmbCorporateState.SetMyValue(Me.CmbCorporateMailState.EditValue)
                CmbCorporateCountry.SetMyValue(Me.CmbCorporateMailCountry.EditValue)
                EnableControl(False, "CorporateAddress")
            Else
                TxtCorporateAddress.Text = ""
                TxtCorporatePostcode.Text = ""
                Me.CmbCorporateCity.EditValue = ""
                Me.CmbCorporateState.EditValue = ""
                Me.CmbCorporateCountry.EditValue = ""
                EnableControl(True, "CorporateAddress")
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try

    End Sub

End Class
