' Saves a fund's AMLA (anti-money-laundering) record from one of two tabs, the corporate tab or
' the control-person tab. Each save first merges tax-payer rows into DTTaxIndividual and sends
' them through UpdateTaxPayer. It then loads the fund's record with GetAmlaByFundCode and either
' overwrites the first row or builds a new row, sends it with UpdateAmla and closes the form. The
' form-level tables DT, DTTaxIndividual, DTTaxCP and DTTaxCPR are shared by all three methods.
' SearchandDisplay loads DTTaxIndividual by client code, so it has to run before a save appends
' rows to that table.
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices

Partial Public Class FormFundAMLA
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Corporate Details"


    ''' <summary>
    ''' Returns True only when both the tax-payer save and the AMLA save complete. On an exception
    ''' it returns False, unless the exception policy asks for a rethrow.
    ''' </summary>
    Private Function SaveCorporate() As Boolean
        Try
            SaveCorporate = False

            Dim _tax As String
            If CmbTaxDeclare.SelectedIndex = 0 Then
                _tax = "MNT"
            ElseIf CmbTaxDeclare.SelectedIndex = 1 Then
                _tax = "MT"
            ElseIf CmbTaxDeclare.SelectedIndex = 2 Then
                _tax = "NMNT"
            ElseIf CmbTaxDeclare.SelectedIndex = 3 Then
                _tax = "NMT"
            Else
                _tax = "MNT"
            End If

            ' Maps the combo position to a stored tax code. For example, SelectedIndex 2 gives
            ' "NMNT", and -1 (nothing selected) or any index above 3 falls back to "MNT", the same
            ' code as index 0.
            Dim _taxCPR As String
            If CmbTaxDeclareCPR.SelectedIndex = 0 Then
                _taxCPR = "MNT"
            ElseIf CmbTaxDeclareCPR.SelectedIndex = 1 Then
                _taxCPR = "MT"
            ElseIf CmbTaxDeclareCPR.SelectedIndex = 2 Then
                _taxCPR = "NMNT"
            ElseIf CmbTaxDeclareCPR.SelectedIndex = 3 Then
                _taxCPR = "NMT"
            Else
                _taxCPR = "MNT"
            End If

            'save tax payer details
            For Each row As DataRow In DTTaxCPR.Rows
                ' ImportRow copies each row with its row state and values into DTTaxIndividual, so
                ' the grid's added or edited rows keep that state when UpdateTaxPayer receives
                ' them.
                DTTaxIndividual.ImportRow(row)
            Next
            ' The tax-payer rows are saved and acknowledged before the AMLA record is touched. If
            ' a later step throws, this method does not undo that save.
            Call SDFTranService.UpdateTaxPayer(DTTaxIndividual)
            MessageBox.Show(MYLanguage.Str_ScriptListSaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)

            ' Replaces the form-level DT with the rows stored for the selected fund. Any row means
            ' update, and only row 0 is changed. No rows means a new row is inserted.
            DT = SDFTranService.GetAmlaByFundCode(CmbFundCode.EditValue.ToString)
            If DT.Rows.Count > 0 Then
                'update
                DT(0).qFundCode = CmbFundCode.EditValue.ToString
                ' The personal fields come from the individual-tab controls. If any control's
                ' EditValue is Nothing, ToString throws, and the catch block ends the save.
                DT(0).Salutation = CmbSalutation.EditValue.ToString
                DT(0).Surname = TxtSurName.EditValue.ToString
                DT(0).Firstname = TxtFirstName.EditValue.ToString
                DT(0).OtherName = TxtOtherName.EditValue.ToString
                DT(0).Gender = CmbGender.EditValue.ToString
                DT(0).MaritalStatus = CmbMaritalStatus.EditValue.ToString
                DT(0).Race = CmbRace.EditValue.ToString
                DT(0).Nationality = CMBNationality.EditValue.ToString
                ' The date goes through its text form, so CDate parses it under the current
                ' culture's date format.
                DT(0).DateOfBirth = CDate(dtDOB.EditValue.ToString)
                DT(0).Religion = CmbReligion.EditValue.ToString
                DT(0).AnnualIncome = CmbAnnualIncome.EditValue.ToString
                DT(0).SourceOfIncome = cmbSourceIncome.EditValue.ToString
                DT(0).ICNumber = TxtICNumber.EditValue.ToString
                DT(0).Occupation = CboOccupation.EditValue.ToString
                DT(0).Tel = TxtTel.EditValue.ToString
                DT(0).Mobile = TxtMobile.EditValue.ToString
                DT(0).Email = TxtEmail.EditValue.ToString
                DT(0).Address = TxtAddress.EditValue.ToString
                DT(0).PostCode = TxtPostCode.EditValue.ToString
                DT(0).City = TxtCity.EditValue.ToString
                DT(0).State = TxtState.EditValue.ToString
                DT(0).Country = CmbCountry.EditValue.ToString
                DT(0).MailingAddress = TxtMailingAddress.EditValue.ToString
                DT(0).MPostCode = TxtMailPostcode.EditValue.ToString
                DT(0).MCity = TxtMailCity.EditValue.ToString
                DT(0).MState = TxtMailState.EditValue.ToString
                DT(0).MCountry = CMBMailCountry.EditValue.ToString
                DT(0).ComRegNo = TxtCompanyRegNo.EditValue.ToString
                DT(0).CorporateName = TxtCorporateName.EditValue.ToString
                DT(0).EntityType = CmbEntityType.EditValue.ToString
                DT(0).Department = TxtDepartment.EditValue.ToString
                DT(0).InceptionDate = CDate(DtpInceptionDate.EditValue.ToString)
                DT(0).CorporateStatus = CmbCorpStatus.EditValue.ToString
                DT(0).CorporateIncomeSource = CmbCorpIncomeSource.EditValue.ToString
                DT(0).IncomeTaxNumber = TxtIncomeTax.EditValue.ToString
                ' Stamps the current user's ID and UtilityService.g_dtSysNow as the last edit on
                ' every save, update or insert.
                DT(0).LastKeyInBy = SecurityManager.CurrentUser.U_ID
                DT(0).LastKeyInDate = UtilityService.g_dtSysNow
                DT(0).Risk = CmbRisk.EditValue.ToString
                DT(0).qClientCode = CmbClientCode.EditValue.ToString
                DT(0).ClientType = CmbClientType.EditValue.ToString
                DT(0).BirthTown = CmbBirthTown.EditValue.ToString
                DT(0).BirthCountry = CmbBirthCountry.EditValue.ToString
                ' The three control fields read the control-person tab's combos even in the
                ' corporate save.
                DT(0).ControlPLP = CmbPLPCP.EditValue.ToString
                DT(0).ControlPT = CmbPTCP.EditValue.ToString
                DT(0).ControlPLA = CmbPLACP.EditValue.ToString
                ' TaxDeclare takes the value from CmbTaxDeclareCPR. TaxDeclareCP, the control
                ' person's declaration, keeps its stored value: the corporate tab has none.
                DT(0).TaxDeclare = _taxCPR
                DT(0).RelevantLegalName = TxtLegalNameCP.EditValue.ToString
                DT(0).qControlPersonCode = CmbControlPersonCode.EditValue.ToString
                ' UpdateAmla receives the whole DT table, with row 0 now in the Modified state.
                Call SDFTranService.UpdateAmla(DT)
                MessageBox.Show("AMLA's Changes Saved.", "Saved", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Close does not stop this method. Execution continues after the If block, and the
                ' function still returns True.
                Me.Close()

            Else
                ' Creates a row typed to the table's schema. The row stays detached, and is not
                ' saved, until Rows.Add below.
                Dim _DRD As RS_SDFTran.dsSDFTran.aaAAAAMLAsdfRow = DT.NewaaAAAAMLAsdfRow
                _DRD.qFundCode = CmbFundCode.EditValue.ToString
                ' A corporate insert has no individual data, so the personal and address fields
                ' are filled with "N/A" placeholders.
                _DRD.Salutation = "N/A"
                _DRD.Surname = "N/A"
                _DRD.Firstname = "N/A"
                _DRD.OtherName = "N/A"
                _DRD.Gender = "N/A"
                _DRD.MaritalStatus = "N/A"
                _DRD.Race = "N/A"
                _DRD.Nationality = "N/A"
                ' Fixed date placed in the date-of-birth column alongside the placeholders.
                _DRD.DateOfBirth = CDate("1-Jan-1900")
                _DRD.Religion = "N/A"
                _DRD.AnnualIncome = "N/A"
                _DRD.SourceOfIncome = "N/A"
                _DRD.ICNumber = "N/A"
                _DRD.Occupation = "N/A"
                _DRD.Tel = "N/A"
                _DRD.Mobile = "N/A"
                _DRD.Email = "N/A"
                _DRD.Address = "N/A"
                _DRD.PostCode = "N/A"
                _DRD.City = "N/A"
                _DRD.State = "N/A"
                _DRD.Country = "N"
                _DRD.MailingAddress = "N/A"
                _DRD.MPostCode = "N/A"
                _DRD.MCity = "N/A"
                _DRD.MState = "N/A"
                _DRD.MCountry = "N"
                ' Only the corporate-tab fields, the client code and the client type carry entered
                ' values in this new row.
                _DRD.ComRegNo = TxtCompanyRegNo.EditValue.ToString
                _DRD.CorporateName = TxtCorporateName.EditValue.ToString
                _DRD.EntityType = CmbEntityType.EditValue.ToString
                _DRD.Department = TxtDepartment.EditValue.ToString
                _DRD.InceptionDate = CDate(DtpInceptionDate.EditValue.ToString)
                _DRD.CorporateStatus = CmbCorpStatus.EditValue.ToString
                _DRD.CorporateIncomeSource = CmbCorpIncomeSource.EditValue.ToString
                _DRD.IncomeTaxNumber = "N/A"
                _DRD.LastKeyInBy = SecurityManager.CurrentUser.U_ID
                _DRD.LastKeyInDate = UtilityService.g_dtSysNow
                _DRD.Risk = "N/A"
                _DRD.qClientCode = CmbClientCode.EditValue.ToString
                _DRD.ClientType = CmbClientType.EditValue.ToString
                _DRD.BirthTown = "N/A"
                _DRD.BirthCountry = "N"
                ' The control fields get fixed text here, while the update branch reads them from
                ' the combos.
                _DRD.ControlPLP = "Control by other means"
                _DRD.ControlPT = "Other"
                _DRD.ControlPLA = "Other-Equivalent"
                ' Both branches store the CPR mapping in TaxDeclare. A new row also gets "N/A" in
                ' TaxDeclareCP.
                _DRD.TaxDeclare = _taxCPR
                _DRD.TaxDeclareCP = "N/A"
                _DRD.RelevantLegalName = "N/A"
                _DRD.qControlPersonCode = "N/A"
                ' Rows.Add moves the row into DT in the Added state, so it travels to UpdateAmla
                ' as a new row.
                DT.Rows.Add(_DRD)
                Call SDFTranService.UpdateAmla(DT)
                MessageBox.Show("New Fund AMLA Added.", "Added", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            End If
            ' Reached only after one branch has finished without throwing.
            SaveCorporate = True

        Catch ex As Exception
            ' HandleException decides the outcome. True rethrows the original exception with its
            ' stack. False swallows it, and the function returns False.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function

    ''' <summary>
    ''' Saves the control-person tab. It merges the control-person tax rows (and a corporate
    ''' client's corporate page rows) into the individual table first, then updates or inserts the
    ''' fund's record from the control-person fields.
    ''' </summary>
    Private Function SaveCP() As Boolean
        Try
            ' Stays False unless every step below succeeds.
            SaveCP = False
            Dim _tax As String
            ' Control-person tax code, stored later in TaxDeclareCP. The same mapping as the
            ' corporate save applies: index 0–3 gives MNT, MT, NMNT or NMT, and anything else
            ' gives MNT.
            If CmbTaxDeclareCP.SelectedIndex = 0 Then
                _tax = "MNT"
            ElseIf CmbTaxDeclareCP.SelectedIndex = 1 Then
                _tax = "MT"
            ElseIf CmbTaxDeclareCP.SelectedIndex = 2 Then
                _tax = "NMNT"
            ElseIf CmbTaxDeclareCP.SelectedIndex = 3 Then
                _tax = "NMT"
            Else
                _tax = "MNT"
            End If

            Dim _taxCPR As String
            ' Corporate-page tax code, stored in TaxDeclare on updates and on corporate inserts.
            If CmbTaxDeclareCPR.SelectedIndex = 0 Then
                _taxCPR = "MNT"
            ElseIf CmbTaxDeclareCPR.SelectedIndex = 1 Then
                _taxCPR = "MT"
            ElseIf CmbTaxDeclareCPR.SelectedIndex = 2 Then
                _taxCPR = "NMNT"
            ElseIf CmbTaxDeclareCPR.SelectedIndex = 3 Then
                _taxCPR = "NMT"
            Else
                _taxCPR = "MNT"
            End If

            ' A corporate client with a control person also sends the corporate page's rows. ImportRow
            ' copies each tax row with its row state, so added or changed rows reach UpdateTaxPayer as such.
            If bCorporate = True And bControlPerson = True Then
                'save control person details
                For Each row As DataRow In DTTaxCPR.Rows
                    ' The corporate page's rows are imported before the control-person rows, so
                    ' they come first in DTTaxIndividual.
                    DTTaxIndividual.ImportRow(row)
                Next
                For Each row As DataRow In DTTaxCP.Rows
                    DTTaxIndividual.ImportRow(row)
                Next
                Call SDFTranService.UpdateTaxPayer(DTTaxIndividual)
                MessageBox.Show(MYLanguage.Str_ScriptListSaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)

            Else
                ' Any other combination of the two flags sends only the control-person rows.
                For Each row As DataRow In DTTaxCP.Rows
                    DTTaxIndividual.ImportRow(row)
                Next
                Call SDFTranService.UpdateTaxPayer(DTTaxIndividual)
                MessageBox.Show(MYLanguage.Str_ScriptListSaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            ' The same lookup decides update or insert. With more than one stored row, only the
            ' first is rewritten.
            DT = SDFTranService.GetAmlaByFundCode(CmbFundCode.EditValue.ToString)
            If DT.Rows.Count > 0 Then
                'update
                DT(0).qFundCode = CmbFundCode.EditValue.ToString
                ' Personal, address, risk and birth fields are taken from the control-person tab's
                ' controls.
                DT(0).Salutation = CmbSalutationCP.EditValue.ToString
                DT(0).Surname = TxtSurnameCP.EditValue.ToString
                DT(0).Firstname = TxtFirstnameCP.EditValue.ToString
                DT(0).OtherName = TxtOthernameCP.EditValue.ToString
                DT(0).Gender = CmbGenderCP.EditValue.ToString
                DT(0).MaritalStatus = CmbMaritalStatusCP.EditValue.ToString
                DT(0).Race = CmbRaceCP.EditValue.ToString
                DT(0).Nationality = CmbNationalityCP.EditValue.ToString
                DT(0).DateOfBirth = CDate(dtDobCP.EditValue.ToString)
                DT(0).Religion = CmbReligionCP.EditValue.ToString
                DT(0).AnnualIncome = CmbAnnualIncomeCP.EditValue.ToString
                DT(0).SourceOfIncome = CmbSourceIncomeCP.EditValue.ToString
                DT(0).ICNumber = TxtICNumberCP.EditValue.ToString
                DT(0).Occupation = CmbOccupationCP.EditValue.ToString
                DT(0).Tel = TxtTelCP.EditValue.ToString
                DT(0).Mobile = TxtMobileCP.EditValue.ToString
                DT(0).Email = TxtEmailCP.EditValue.ToString
                DT(0).Address = TxtAddressCP.EditValue.ToString
                DT(0).PostCode = TxtPostcodeCP.EditValue.ToString
                DT(0).City = CmbCityCP.EditValue.ToString
                DT(0).State = CmbStateCP.EditValue.ToString
                DT(0).Country = CmbCountryCP.EditValue.ToString
                DT(0).MailingAddress = TxtMailAddressCP.EditValue.ToString
                DT(0).MPostCode = TxtMailPostcodeCP.EditValue.ToString
                DT(0).MCity = CmbMailCityCP.EditValue.ToString
                DT(0).MState = CmbMailStateCP.EditValue.ToString
                DT(0).MCountry = CmbMailCountryCP.EditValue.ToString
                ' The update branch always copies the corporate-tab fields, whatever bCorporate
                ' and bControlPerson hold.
                DT(0).ComRegNo = TxtCompanyRegNo.EditValue.ToString
                DT(0).CorporateName = TxtCorporateName.EditValue.ToString
                DT(0).EntityType = CmbEntityType.EditValue.ToString
                DT(0).Department = TxtDepartment.EditValue.ToString
                DT(0).InceptionDate = CDate(DtpInceptionDate.EditValue.ToString)
                DT(0).CorporateStatus = CmbCorpStatus.EditValue.ToString
                DT(0).CorporateIncomeSource = CmbCorpIncomeSource.EditValue.ToString
                DT(0).IncomeTaxNumber = TxtIncomeTaxCP.EditValue.ToString
                DT(0).LastKeyInBy = SecurityManager.CurrentUser.U_ID
                DT(0).LastKeyInDate = UtilityService.g_dtSysNow
                DT(0).Risk = CmbRiskCP.EditValue.ToString
                DT(0).qClientCode = CmbClientCode.EditValue.ToString
                DT(0).ClientType = CmbClientType.EditValue.ToString
                DT(0).BirthTown = CmbBirthTownCP.EditValue.ToString
                DT(0).BirthCountry = CmbBirthCountryCP.EditValue.ToString
                DT(0).ControlPLP = CmbPLPCP.EditValue.ToString
                DT(0).ControlPT = CmbPTCP.EditValue.ToString
                DT(0).ControlPLA = CmbPLACP.EditValue.ToString
                ' Both tax codes are written, so an update refreshes the corporate declaration as
                ' well as the control person's.
                DT(0).TaxDeclare = _taxCPR
                DT(0).TaxDeclareCP = _tax
                DT(0).RelevantLegalName = TxtLegalNameCP.EditValue.ToString
                DT(0).qControlPersonCode = CmbControlPersonCode.EditValue.ToString
                ' Sends DT with its modified first row, then confirms the change and closes the
                ' form.
                Call SDFTranService.UpdateAmla(DT)
                MessageBox.Show("AMLA's Changes Saved.", "Saved", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()

            Else
                'insert 
                Dim _DRD As RS_SDFTran.dsSDFTran.aaAAAAMLAsdfRow = DT.NewaaAAAAMLAsdfRow
                ' The insert branch fills the same personal fields as the update branch, from the
                ' same control-person controls.
                _DRD.qFundCode = CmbFundCode.EditValue.ToString
                _DRD.Salutation = CmbSalutationCP.EditValue.ToString
                _DRD.Surname = TxtSurnameCP.EditValue.ToString
                _DRD.Firstname = TxtFirstnameCP.EditValue.ToString
                _DRD.OtherName = TxtOthernameCP.EditValue.ToString
                _DRD.Gender = CmbGenderCP.EditValue.ToString
                _DRD.MaritalStatus = CmbMaritalStatusCP.EditValue.ToString
                _DRD.Race = CmbRaceCP.EditValue.ToString
                _DRD.Nationality = CmbNationalityCP.EditValue.ToString
                _DRD.DateOfBirth = CDate(dtDobCP.EditValue.ToString)
                _DRD.Religion = CmbReligionCP.EditValue.ToString
                _DRD.AnnualIncome = CmbAnnualIncomeCP.EditValue.ToString
                _DRD.SourceOfIncome = CmbSourceIncomeCP.EditValue.ToString
                _DRD.ICNumber = TxtICNumberCP.EditValue.ToString
                _DRD.Occupation = CmbOccupationCP.EditValue.ToString
                _DRD.Tel = TxtTelCP.EditValue.ToString
                _DRD.Mobile = TxtMobileCP.EditValue.ToString
                _DRD.Email = TxtEmailCP.EditValue.ToString
                _DRD.Address = TxtAddressCP.EditValue.ToString
                _DRD.PostCode = TxtPostcodeCP.EditValue.ToString
                _DRD.City = CmbCityCP.EditValue.ToString
                _DRD.State = CmbStateCP.EditValue.ToString
                _DRD.Country = CmbCountryCP.EditValue.ToString
                _DRD.MailingAddress = TxtMailAddressCP.EditValue.ToString
                _DRD.MPostCode = TxtMailPostcodeCP.EditValue.ToString
                _DRD.MCity = CmbMailCityCP.EditValue.ToString
                _DRD.MState = CmbMailStateCP.EditValue.ToString
                _DRD.MCountry = CmbMailCountryCP.EditValue.ToString
                ' A corporate client with a control person gets the corporate-tab details and a
                ' fixed control-person code. Any other case gets the placeholders and the selected
                ' control-person code.
                If bCorporate = True And bControlPerson = True Then
                    _DRD.ComRegNo = TxtCompanyRegNo.EditValue.ToString
                    _DRD.CorporateName = TxtCorporateName.EditValue.ToString
                    _DRD.EntityType = CmbEntityType.EditValue.ToString
                    _DRD.Department = TxtDepartment.EditValue.ToString
                    _DRD.InceptionDate = CDate(DtpInceptionDate.EditValue.ToString)
                    _DRD.CorporateStatus = CmbCorpStatus.EditValue.ToString
                    _DRD.CorporateIncomeSource = CmbCorpIncomeSource.EditValue.ToString
                    _DRD.TaxDeclare = _taxCPR
                    _DRD.qControlPersonCode = "N/A"
                Else
                    ' Placeholders stand in for the corporate details when no corporate tab
                    ' applies.
                    _DRD.ComRegNo = "N/A"
                    _DRD.CorporateName = "N/A"
                    _DRD.EntityType = "N/A"
                    _DRD.Department = "N/A"
                    _DRD.InceptionDate = CDate("1-jan-1900")
                    _DRD.CorporateStatus = "Others"
                    _DRD.CorporateIncomeSource = "Others"
                    ' "MNT" is the same code that index 0 or no selection gives in the mappings
                    ' above.
                    _DRD.TaxDeclare = "MNT"
                    ' Only the non-corporate insert stores the selected control-person code. The
                    ' corporate insert above stores "N/A".
                    _DRD.qControlPersonCode = CmbControlPersonCode.EditValue.ToString
                End If
                ' From here on the fields are set the same way whichever corporate branch ran.
                _DRD.IncomeTaxNumber = TxtIncomeTaxCP.EditValue.ToString
                _DRD.LastKeyInBy = SecurityManager.CurrentUser.U_ID
                _DRD.LastKeyInDate = UtilityService.g_dtSysNow
                _DRD.Risk = CmbRiskCP.EditValue.ToString

                _DRD.qClientCode = CmbClientCode.EditValue.ToString
                _DRD.ClientType = CmbClientType.EditValue.ToString
                _DRD.BirthTown = CmbBirthTownCP.EditValue.ToString
                _DRD.BirthCountry = CmbBirthCountryCP.EditValue.ToString
                _DRD.ControlPLP = CmbPLPCP.EditValue.ToString
                _DRD.ControlPT = CmbPTCP.EditValue.ToString
                _DRD.ControlPLA = CmbPLACP.EditValue.ToString
                _DRD.TaxDeclareCP = _tax
                _DRD.RelevantLegalName = TxtLegalNameCP.EditValue.ToString
                ' The new row enters DT as Added before UpdateAmla sends the table.
                DT.Rows.Add(_DRD)
                Call SDFTranService.UpdateAmla(DT)
                MessageBox.Show("New Fund AMLA Added.", "Added", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            End If
            ' Set after Close, as in the corporate save, because execution continues past Close.
            SaveCP = True

        Catch ex As Exception
            ' Same policy as the corporate save: rethrow when HandleException returns True,
            ' otherwise return False.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function

#End Region


    ''' <summary>
    ''' Reloads the tax-payer rows for the selected client code and binds the three grids only when
    ''' that lookup finds rows.
    ''' </summary>
    Private Sub SearchandDisplay()

        ' Replaces DTTaxIndividual even when the result is empty. Later saves then import into
        ' that empty table.
        DTTaxIndividual = SDFTranService.GetTaxPayerByClientCode(CmbClientCode.EditValue.ToString)
        If DTTaxIndividual.Rows.Count > 0 Then
            ' Only the first grid gets freshly loaded data. The other two are bound to DTTaxCP and
            ' DTTaxCPR as they already stand.
            GridControl1.DataSource = DTTaxIndividual
            GridControl2.DataSource = DTTaxCP
            GridControl3.DataSource = DTTaxCPR
            ' Focus moves through the grids in order, so GridControl3 ends up holding the focus.
            GridControl1.Focus()
            GridControl2.Focus()
            GridControl3.Focus()
        Else
            ' With no tax-payer rows, all three grids are unbound, including the two whose tables
            ' were not reloaded.
            GridControl1.DataSource = Nothing
            GridControl2.DataSource = Nothing
            GridControl3.DataSource = Nothing
        End If


    End Sub

End Class
