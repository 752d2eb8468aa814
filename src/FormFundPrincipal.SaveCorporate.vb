' Saves a corporate principal from the wizard form in stages: the principal profile row, then
' address rows, then tax-payer grid rows, then investment criteria and tagging rows when a fund
' code was supplied. Each stage fetches the existing rows through the transaction service, fills
' them from the form's controls and sends the table back, or builds and adds a new row when the
' fetch returns none. The m_Code and m_PrincipalCode fields, set before the form loads, decide
' which stages run. Form-level tables carry the fetched data between the fetch and the send. Each
' stage is its own service call, so a failure partway leaves the earlier stages written.
Imports Rds = FendarenServiceRef.RS_DClientSetup.dsClientSetup 'RDS = Risk DataSource (Dataset)
Imports Rsec = FendarenServiceRef.RS_SecuritySetup.dsSecuritySetup
Imports Rfp = FendarenServiceRef.RS_FundSetup.dsFundSetup 'RFP = Risk Fund DataSource (Dataset)
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_SDFTran.dsSDFTran
Imports System.Data.SqlClient
Imports System.Web
Imports FendarenServiceRef.RS_DClientSetup
Imports ObreRo.FormMain
Imports System.Deployment.Application
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns

Partial Public Class FormFundPrincipal
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Save Corporate"
    ''' <summary>
    ''' This saves the corporate profile, its address, tax-payer rows, investment criteria and
    ''' tagging in that order, each as a separate service call, then closes the form. It returns
    ''' False only when an exception is caught and not rethrown.
    ''' </summary>
    Private Function SaveCorporate() As Boolean
        ' Everything from validation to closing runs inside this one Try. An exception at any
        ' stage skips every later stage and the Me.Close call, and leaves the form open with
        ' whatever the user typed.
        Try
            ' This is set first so the exception path returns False.
            SaveCorporate = False

            ' Nothing is saved unless every control covered by the validation provider passes.
            If dvpAmla.Validate Then
                ' The question is asked only after validation passes. A No answer leaves every
                ' table untouched and the form open.
                If (MessageBox.Show("Confirm Save Amla?", "Save", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes) Then
                    ' A form opened with a fund code looks the profile up by the selected fund.
                    ' Otherwise the lookup uses the principal typed in.
                    If m_Code <> "" Then
                        ' DTSaveCorporate is a form-level table that is replaced on each save. Its
                        ' row count below decides between updating row 0 and inserting a new row.
                        DTSaveCorporate = FendarenServices.SDFTranService.GetAmlaPrincipalByFundCode(CmbFundCode.EditValue)
                    Else
                        ' This branch runs when m_Code is empty, for example when the form was set
                        ' up through SetPrincipalCode alone. The typed corporate principal is the
                        ' key, so a principal not yet stored returns no rows and leads to the
                        ' insert branch.
                        DTSaveCorporate = FendarenServices.SDFTranService.GetAmlaPrincipalByPrincipal(TxtCorporatePrincipal.EditValue)
                    End If

                    'Check If the Amla is Exis
                    If DTSaveCorporate.Rows.Count > 0 Then

                        ' IIf returns Object, so each assignment into a typed column is converted
                        ' at run time. A value that cannot convert to the column's type throws and
                        ' lands in the Catch before anything has been sent.
                        DTSaveCorporate(0).Principal = IIf(TxtCorporatePrincipal.EditValue Is Nothing, "", TxtCorporatePrincipal.EditValue)
                        ' PrincipalType comes from the client type combo on both branches, so an
                        ' update rewrites the stored type with whatever the combo shows.
                        DTSaveCorporate(0).PrincipalType = IIf(CmbClientType.EditValue Is Nothing, "", CmbClientType.EditValue)
                        ' On update the corporate name goes into Firstname. The insert branch also
                        ' writes it to Firstname and puts only a placeholder in CorporateName.
                        DTSaveCorporate(0).Firstname = IIf(TxtCorporateName.EditValue Is Nothing, "", TxtCorporateName.EditValue)
                        DTSaveCorporate(0).Email = IIf(TxtCorporateEmail.EditValue Is Nothing, "", TxtCorporateEmail.EditValue)
                        DTSaveCorporate(0).Address = IIf(TxtCorporateAddress.EditValue Is Nothing, "", TxtCorporateAddress.EditValue)
                        ' IIf evaluates both branches, so Trim runs even when EditValue is
                        ' Nothing. VB's Trim returns "" for Nothing. A replacement such as
                        ' EditValue.ToString() would throw on an empty control.
                        DTSaveCorporate(0).PostCode = IIf(TxtCorporatePostcode.EditValue Is Nothing, "", Trim(TxtCorporatePostcode.EditValue))
                        ' Country, state and city store the combos' edit values, that is, whatever
                        ' value member their lookup set, not the text shown in the box.
                        DTSaveCorporate(0).Country = IIf(CmbCorporateCountry.EditValue Is Nothing, "", CmbCorporateCountry.EditValue)
                        DTSaveCorporate(0).State = IIf(CmbCorporateState.EditValue Is Nothing, "", CmbCorporateState.EditValue)
                        DTSaveCorporate(0).City = IIf(CmbCorporateCity.EditValue Is Nothing, "", CmbCorporateCity.EditValue)
                        ' The mailing block mirrors the street address block field for field, with
                        ' the postcode trimmed in the same way.
                        DTSaveCorporate(0).MailingAddress = IIf(TxtCorporateMailAddress.EditValue Is Nothing, "", TxtCorporateMailAddress.EditValue)
                        DTSaveCorporate(0).MailingPostCode = IIf(TxtCorporateMailPostcode.EditValue Is Nothing, "", Trim(TxtCorporateMailPostcode.EditValue))
                        DTSaveCorporate(0).MailingCountry = IIf(CmbCorporateMailCountry.EditValue Is Nothing, "", CmbCorporateMailCountry.EditValue)
                        DTSaveCorporate(0).MailingState = IIf(CmbCorporateMailState.EditValue Is Nothing, "", CmbCorporateMailState.EditValue)
                        DTSaveCorporate(0).MailingCity = IIf(CmbCorporateMailCity.EditValue Is Nothing, "", CmbCorporateMailCity.EditValue)
                        DTSaveCorporate(0).ComRegNo = IIf(TxtCompanyRegNo.EditValue Is Nothing, "", TxtCompanyRegNo.EditValue)
                        DTSaveCorporate(0).EntityType = IIf(CmbEntityType.EditValue Is Nothing, "", CmbEntityType.EditValue)
                        DTSaveCorporate(0).NatureOfBusiness = IIf(TxtNatureOfBusiness.EditValue Is Nothing, "", TxtNatureOfBusiness.EditValue)
                        DTSaveCorporate(0).Department = IIf(TxtDepartment.EditValue Is Nothing, "", TxtDepartment.Text)
                        ' An empty date picker stores 1-1-1900 where no date exists. The same
                        ' sentinel is used for the second-identifier maturity date and the EPF
                        ' Islamic effective date.
                        DTSaveCorporate(0).InceptionDate = IIf(dtInceptionDate.EditValue Is Nothing, "1-1-1900", dtInceptionDate.EditValue)

                        ' The fourth entry (index 3) switches to the free-text box. Whatever is
                        ' typed there is stored in place of the combo value.
                        If CmbCorpStatus.SelectedIndex = 3 Then
                            DTSaveCorporate(0).CorporateStatus = IIf(TxtOtherStatus.EditValue Is Nothing, "", TxtOtherStatus.EditValue)
                        Else
                            ' Any index other than 3 stores the combo's own edit value. For
                            ' example, picking the fourth entry and typing a status stores the
                            ' typed text, while picking the second entry stores that entry's
                            ' value.
                            DTSaveCorporate(0).CorporateStatus = IIf(CmbCorpStatus.EditValue Is Nothing, "", CmbCorpStatus.EditValue)
                        End If

                        ' The same rule as for status applies here: index 3 stores the free text
                        ' from TxtCorporateOthers.
                        If CmbCorpIncomeSource.SelectedIndex = 3 Then
                            DTSaveCorporate(0).CorporateIncomeSource = IIf(TxtCorporateOthers.EditValue Is Nothing, "", TxtCorporateOthers.EditValue)
                        Else
                            DTSaveCorporate(0).CorporateIncomeSource = IIf(CmbCorpIncomeSource.EditValue Is Nothing, "", CmbCorpIncomeSource.EditValue)
                        End If

                        ' The timestamp comes from the utility service rather than the local
                        ' clock.
                        DTSaveCorporate(0).LastKeyInDate = FendarenServices.UtilityService.g_dtSysNow()
                        ' LastKeyInBy records the signed-in user's ID from SecurityManager, so
                        ' each save is attributed to whoever is logged in when it runs.
                        DTSaveCorporate(0).LastKeyInBy = SecurityManager.CurrentUser.U_ID
                        DTSaveCorporate(0).EmployerCountry = IIf(cmbCorpCountryOfRegistration.EditValue Is Nothing, "", cmbCorpCountryOfRegistration.EditValue)
                        DTSaveCorporate(0).EmployerFax = IIf(txtCorpFaxNo.EditValue Is Nothing, "", txtCorpFaxNo.EditValue)
                        ' Mobile here is the corporate mobile box. The insert branch writes the
                        ' same control into the same column.
                        DTSaveCorporate(0).Mobile = IIf(txtCorpMobile.EditValue Is Nothing, "", txtCorpMobile.EditValue)
                        DTSaveCorporate(0).DomesticBorrow = IIf(txtCorpDomesticBorrow.EditValue Is Nothing, "", txtCorpDomesticBorrow.EditValue)
                        ' TaxDeclare stores the combo's value. Separately, the combo's selected
                        ' index enables or disables GridControl2, and that in turn decides whether
                        ' tax-payer rows are saved further down.
                        DTSaveCorporate(0).TaxDeclare = IIf(CmbTaxDeclareCorporate.EditValue Is Nothing, "", CmbTaxDeclareCorporate.EditValue)
                        DTSaveCorporate(0).EstimatedNetWorth = IIf(txtCorpEstNetWorth.EditValue Is Nothing, "", txtCorpEstNetWorth.EditValue)
                        DTSaveCorporate(0).ContactPerson1 = IIf(TxtContactPerson1.EditValue Is Nothing, "", TxtContactPerson1.EditValue)
                        DTSaveCorporate(0).ContactPerson2 = IIf(TxtContactPerson2.EditValue Is Nothing, "", TxtContactPerson2.EditValue)
                        DTSaveCorporate(0).DesignationCP1 = IIf(TxtDesignationCP1.EditValue Is Nothing, "", TxtDesignationCP1.EditValue)
                        DTSaveCorporate(0).DesignationCP2 = IIf(TxtDesignationCP2.EditValue Is Nothing, "", TxtDesignationCP2.EditValue)
                        DTSaveCorporate(0).CorporateTel = IIf(TxtCorporateTelephone.EditValue Is Nothing, "", TxtCorporateTelephone.EditValue)
                        ' The second identifier is trimmed, so leading or trailing spaces typed
                        ' into the box are not stored.
                        DTSaveCorporate(0).SecondIdentifierID = IIf(TxtCorpSecondIdentifierID.EditValue Is Nothing, "", Trim(TxtCorpSecondIdentifierID.EditValue))
                        DTSaveCorporate(0).SecondIdentifierMaturityDT = IIf(dtpCorpSecondIdentifierMaturityDT.EditValue Is Nothing, "1-1-1900", dtpCorpSecondIdentifierMaturityDT.EditValue)
                        ' Index 0 stores "A". Every other index, including no selection (-1),
                        ' stores "I".
                        If CmbCorpClientStatus.SelectedIndex = 0 Then
                            DTSaveCorporate(0).ClientStatus = "A"
                        Else
                            DTSaveCorporate(0).ClientStatus = "I"
                        End If

                        ' Index 0 stores 0. Any other index, including no selection, stores 1.
                        If CmbCorpAutoEmail.SelectedIndex = 0 Then
                            DTSaveCorporate(0).AutoEmail = 0
                        Else
                            DTSaveCorporate(0).AutoEmail = 1
                        End If

                        ' No selection (-1) falls into the Else branch and stores True.
                        If CmbCorpEPFIslamic.SelectedIndex = 0 Then
                            DTSaveCorporate(0).EPFIslamic = False
                        Else
                            DTSaveCorporate(0).EPFIslamic = True
                        End If

                        ' As with EPF Islamic, no selection stores True.
                        If CmbCorpRelatedOrNot.SelectedIndex = 0 Then
                            DTSaveCorporate(0).RelatedOrNot = False
                        Else
                            DTSaveCorporate(0).RelatedOrNot = True
                        End If

                        ' The effective date is stored whatever EPFIslamic holds, so a date can
                        ' remain on a row whose EPFIslamic flag is False.
                        DTSaveCorporate(0).EPFIslamicEffectiveDate = IIf(dtpCorpEPFIslamicEffectiveDate.EditValue Is Nothing, "1-1-1900", dtpCorpEPFIslamicEffectiveDate.EditValue)

                        DTSaveCorporate(0).CoolingCount = ceCorpCoolingOffCount.EditValue

                        ' The company ID comes from the corporate company combo, which shares its
                        ' lookup source with the individual company combo.
                        DTSaveCorporate(0).qCompanyID = IIf(CmbCorpCompanyID.EditValue Is Nothing, "", CmbCorpCompanyID.EditValue)
                        ' The T-prefixed and TSec-prefixed fields form two parallel contact sets.
                        ' Each one is trimmed and turns an empty control into "".
                        DTSaveCorporate(0).TContactPerson = IIf(TxtCorpTContactPerson.EditValue Is Nothing, "", Trim(TxtCorpTContactPerson.EditValue))
                        DTSaveCorporate(0).TDesignation = IIf(TxtCorpTDesignation.EditValue Is Nothing, "", Trim(TxtCorpTDesignation.EditValue))
                        DTSaveCorporate(0).TICNumber = IIf(TxtCorpTICNumber.EditValue Is Nothing, "", Trim(TxtCorpTICNumber.EditValue))
                        DTSaveCorporate(0).TTel = IIf(TxtCorpTTel.EditValue Is Nothing, "", Trim(TxtCorpTTel.EditValue))
                        DTSaveCorporate(0).TMobile = IIf(TxtCorpTMobile.EditValue Is Nothing, "", Trim(TxtCorpTMobile.EditValue))
                        DTSaveCorporate(0).TEmail = IIf(TxtCorpTEmail.EditValue Is Nothing, "", Trim(TxtCorpTEmail.EditValue))
                        DTSaveCorporate(0).TSecContactPerson = IIf(TxtCorpTSecContactPerson.EditValue Is Nothing, "", Trim(TxtCorpTSecContactPerson.EditValue))
                        DTSaveCorporate(0).TSecDesignation = IIf(TxtCorpTSecDesignation.EditValue Is Nothing, "", Trim(TxtCorpTSecDesignation.EditValue))
                        DTSaveCorporate(0).TSecICNumber = IIf(TxtCorpTSecICNumber.EditValue Is Nothing, "", Trim(TxtCorpTSecICNumber.EditValue))
                        DTSaveCorporate(0).TSecTel = IIf(TxtCorpTSecTel.EditValue Is Nothing, "", Trim(TxtCorpTSecTel.EditValue))
                        DTSaveCorporate(0).TSecMobile = IIf(TxtCorpTSecMobile.EditValue Is Nothing, "", Trim(TxtCorpTSecMobile.EditValue))
                        DTSaveCorporate(0).TSecEmail = IIf(TxtCorpTSecEmail.EditValue Is Nothing, "", Trim(TxtCorpTSecEmail.EditValue))
                        ' Source of fund and the two capital amounts are passed as trimmed text
                        ' with no CDec step. Unlike the investment amount further down, no number
                        ' check happens here.
                        DTSaveCorporate(0).SourceOfFund = IIf(txtSourceOfFund.EditValue Is Nothing, "", Trim(txtSourceOfFund.EditValue))
                        DTSaveCorporate(0).AuthorizedCapital = IIf(txtAuthorizedCapital.EditValue Is Nothing, "", Trim(txtAuthorizedCapital.EditValue))
                        DTSaveCorporate(0).PaidUpCapital = IIf(txtPaidUpCapital.EditValue Is Nothing, "", Trim(txtPaidUpCapital.EditValue))
                        ' Residence type, dependant count and education level are written from
                        ' their controls on the corporate path too. An empty control stores "".
                        DTSaveCorporate(0).MResidenceType = IIf(TxtMResidenceType.EditValue Is Nothing, "", Trim(TxtMResidenceType.EditValue))
                        DTSaveCorporate(0).NoOfDependent = IIf(TxtNoOfDependent.EditValue Is Nothing, "", Trim(TxtNoOfDependent.EditValue))
                        DTSaveCorporate(0).EducationLevel = IIf(TxtEducationLevel.EditValue Is Nothing, "", Trim(TxtEducationLevel.EditValue))
                        ' Only index 0 marks the client vulnerable. No selection stores False.
                        If RadioGroup3.SelectedIndex = 0 Then
                            DTSaveCorporate(0).IsVulnerable = True
                        Else
                            DTSaveCorporate(0).IsVulnerable = False
                        End If
                        ' ClientTier stores the trimmed edit value of the tier combo. That combo's
                        ' list is filled from the validation table's AMLAClientTier rows.
                        DTSaveCorporate(0).ClientTier = IIf(CmbCorpClientTier.EditValue Is Nothing, "", Trim(CmbCorpClientTier.EditValue))
                        ' The displayed text of the risk combo is stored, not its edit value.
                        DTSaveCorporate(0).Risk = IIf(CmbRiskCorp.Text Is Nothing, "", CmbRiskCorp.Text)
                        ' The whole table goes to the service, and only row 0 has been changed.
                        FendarenServices.SDFTranService.UpdateAmlaPrincipal(DTSaveCorporate)
                        ' This message appears before the address, tax-payer, criteria and tagging
                        ' stages run. A later failure can therefore follow a "Saved" message.
                        MessageBox.Show("Amla's Changes Saved.", "Saved", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        ' Columns that apply only to individual clients are filled with "N/A"
                        ' placeholders on insert. The update path leaves those columns untouched.
                        Dim drINDNew As FendarenServiceRef.RS_SDFTran.dsSDFTran.aaAAAAmlaPrincipalSdfRow
                        ' The new row takes DTSaveCorporate's schema, the table that came back
                        ' empty from the lookup above. Any column added to the principal must be
                        ' set both here and in the update branch.
                        drINDNew = DTSaveCorporate.NewaaAAAAmlaPrincipalSdfRow
                        ' The principal key comes from the corporate principal box. Its duplicate
                        ' check on leaving the field clears the box when the code already exists.
                        drINDNew.Principal = IIf(TxtCorporatePrincipal.EditValue Is Nothing, "", TxtCorporatePrincipal.EditValue)
                        drINDNew.PrincipalType = IIf(CmbClientType.EditValue Is Nothing, "", CmbClientType.EditValue)
                        ' Salutation is one of the individual-only columns that gets the "N/A"
                        ' placeholder.
                        drINDNew.Salutation = "N/A"
                        drINDNew.Surname = "N/A"
                        drINDNew.Firstname = IIf(TxtCorporateName.EditValue Is Nothing, "", TxtCorporateName.EditValue)
                        drINDNew.Othername = "N/A"
                        drINDNew.Gender = "N/A"
                        drINDNew.MaritalStatus = "N/A"
                        drINDNew.Race = "N/A"
                        drINDNew.Nationality = "N/A"
                        ' This is a fixed placeholder date of birth. It differs from the 1-1-1900
                        ' used for empty date pickers, so the two do not share one sentinel value.
                        drINDNew.DateOfBirth = "1-Jan-1990"
                        drINDNew.Religion = "N/A"
                        drINDNew.AnnualIncome = "N/A"
                        drINDNew.SourceOfIncome = "N/A"
                        drINDNew.ICNumber = "N/A"
                        drINDNew.Occupation = "N/A"
                        drINDNew.Tel = "N/A"
                        ' This placeholder is overwritten further down by the corporate mobile
                        ' number, because the later assignment wins.
                        drINDNew.Mobile = "N/A"
                        ' Email, address and location fields are copied exactly as in the update
                        ' branch.
                        drINDNew.Email = IIf(TxtCorporateEmail.EditValue Is Nothing, "", TxtCorporateEmail.EditValue)
                        drINDNew.Address = IIf(TxtCorporateAddress.EditValue Is Nothing, "", TxtCorporateAddress.EditValue)
                        drINDNew.PostCode = IIf(TxtCorporatePostcode.EditValue Is Nothing, "", Trim(TxtCorporatePostcode.EditValue))
                        drINDNew.Country = IIf(CmbCorporateCountry.EditValue Is Nothing, "", CmbCorporateCountry.EditValue)
                        drINDNew.State = IIf(CmbCorporateState.EditValue Is Nothing, "", CmbCorporateState.EditValue)
                        drINDNew.City = IIf(CmbCorporateCity.EditValue Is Nothing, "", CmbCorporateCity.EditValue)
                        drINDNew.MailingAddress = IIf(TxtCorporateMailAddress.EditValue Is Nothing, "", TxtCorporateMailAddress.EditValue)
                        drINDNew.MailingPostCode = IIf(TxtCorporateMailPostcode.EditValue Is Nothing, "", Trim(TxtCorporateMailPostcode.EditValue))
                        drINDNew.MailingCountry = IIf(CmbCorporateMailCountry.EditValue Is Nothing, "", CmbCorporateMailCountry.EditValue)
                        drINDNew.MailingState = IIf(CmbCorporateMailState.EditValue Is Nothing, "", CmbCorporateMailState.EditValue)
                        drINDNew.MailingCity = IIf(CmbCorporateMailCity.EditValue Is Nothing, "", CmbCorporateMailCity.EditValue)
                        drINDNew.ComRegNo = IIf(TxtCompanyRegNo.EditValue Is Nothing, "", TxtCompanyRegNo.EditValue)
                        ' CorporateName holds only a placeholder, while the corporate name itself
                        ' goes into Firstname above.
                        drINDNew.CorporateName = "N/A"
                        drINDNew.EntityType = IIf(CmbEntityType.EditValue Is Nothing, "", CmbEntityType.EditValue)
                        drINDNew.NatureOfBusiness = IIf(TxtNatureOfBusiness.EditValue Is Nothing, "", TxtNatureOfBusiness.EditValue)
                        drINDNew.Department = IIf(TxtDepartment.Text Is Nothing, "", TxtDepartment.Text)
                        drINDNew.InceptionDate = IIf(dtInceptionDate.EditValue Is Nothing, "1-1-1900", dtInceptionDate.EditValue)

                        If CmbCorpStatus.SelectedIndex = 3 Then
                            drINDNew.CorporateStatus = IIf(TxtOtherStatus.EditValue Is Nothing, "", TxtOtherStatus.EditValue)
                        Else
                            drINDNew.CorporateStatus = IIf(CmbCorpStatus.EditValue Is Nothing, "", CmbCorpStatus.EditValue)
                        End If

                        If CmbCorpIncomeSource.SelectedIndex = 3 Then
                            drINDNew.CorporateIncomeSource = IIf(TxtCorporateOthers.EditValue Is Nothing, "", TxtCorporateOthers.EditValue)
                        Else
                            drINDNew.CorporateIncomeSource = IIf(CmbCorpIncomeSource.EditValue Is Nothing, "", CmbCorpIncomeSource.EditValue)
                        End If

                        ' The income tax number is an individual-side column, so corporate inserts
                        ' store the placeholder.
                        drINDNew.IncomeTaxNumber = "N/A"
                        ' New rows take the same service-supplied timestamp and the same user ID
                        ' stamp as updates.
                        drINDNew.LastKeyInDate = FendarenServices.UtilityService.g_dtSysNow()
                        drINDNew.LastKeyInBy = SecurityManager.CurrentUser.U_ID
                        ' This placeholder is overwritten at the end of this branch by the risk
                        ' combo text.
                        drINDNew.Risk = "N/A"
                        drINDNew.RelevantLegalName = "N/A"
                        drINDNew.BirthTown = "N/A"
                        drINDNew.BirthCountry = "N"
                        drINDNew.EmployerName = "N/A"
                        drINDNew.EmployerNatureOfBusiness = "N/A"
                        drINDNew.EmployerBusinessDetails = "N/A"
                        drINDNew.EmployerBusinessAddress = "N/A"
                        drINDNew.EmployerPostcode = "N/A"
                        ' Only the update path copies the country of registration into
                        ' EmployerCountry. New rows get this placeholder instead.
                        drINDNew.EmployerCountry = "N"
                        drINDNew.EmployerState = "N/A"
                        drINDNew.EmployerCity = "N/A"
                        drINDNew.EmployerDesignation = "N/A"
                        drINDNew.EmployerYearEmployed = "N/A"
                        drINDNew.EmployerContact = "N/A"
                        drINDNew.EmployerFax = IIf(txtCorpFaxNo.EditValue Is Nothing, "", txtCorpFaxNo.EditValue)
                        drINDNew.Mobile = IIf(txtCorpMobile.EditValue Is Nothing, "", txtCorpMobile.EditValue)
                        drINDNew.DomesticBorrow = IIf(txtCorpDomesticBorrow.EditValue Is Nothing, "", txtCorpDomesticBorrow.EditValue)
                        drINDNew.TaxDeclare = IIf(CmbTaxDeclareCorporate.EditValue Is Nothing, "", CmbTaxDeclareCorporate.EditValue)
                        drINDNew.EstimatedNetWorth = IIf(txtCorpEstNetWorth.EditValue Is Nothing, "", txtCorpEstNetWorth.EditValue)
                        drINDNew.AuthorizationToSign = "N/A"
                        drINDNew.RelatedName = "N/A"
                        drINDNew.RelatedRelationship = "N/A"
                        ' Every corporate principal created here starts at rank "1".
                        drINDNew.Rank = "1"
                        drINDNew.ContactPerson1 = IIf(TxtContactPerson1.EditValue Is Nothing, "", TxtContactPerson1.EditValue)
                        drINDNew.ContactPerson2 = IIf(TxtContactPerson2.EditValue Is Nothing, "", TxtContactPerson2.EditValue)
                        drINDNew.DesignationCP1 = IIf(TxtDesignationCP1.EditValue Is Nothing, "", TxtDesignationCP1.EditValue)
                        drINDNew.DesignationCP2 = IIf(TxtDesignationCP2.EditValue Is Nothing, "", TxtDesignationCP2.EditValue)
                        drINDNew.CorporateTel = IIf(TxtCorporateTelephone.EditValue Is Nothing, "", TxtCorporateTelephone.EditValue)
                        ' CorporateEmail gets the placeholder, while the entered email sits in
                        ' Email above.
                        drINDNew.CorporateEmail = "N/A"
                        drINDNew.SecondIdentifierID = IIf(TxtCorpSecondIdentifierID.EditValue Is Nothing, "", Trim(TxtCorpSecondIdentifierID.EditValue))
                        drINDNew.SecondIdentifierMaturityDT = IIf(dtpCorpSecondIdentifierMaturityDT.EditValue Is Nothing, "1-1-1900", dtpCorpSecondIdentifierMaturityDT.EditValue)

                        If CmbCorpClientStatus.SelectedIndex = 0 Then
                            drINDNew.ClientStatus = "A"
                        Else
                            drINDNew.ClientStatus = "I"
                        End If

                        If CmbCorpAutoEmail.SelectedIndex = 0 Then
                            drINDNew.AutoEmail = 0
                        Else
                            drINDNew.AutoEmail = 1
                        End If

                        If CmbCorpEPFIslamic.SelectedIndex = 0 Then
                            drINDNew.EPFIslamic = False
                        Else
                            drINDNew.EPFIslamic = True
                        End If

                        If CmbCorpRelatedOrNot.SelectedIndex = 0 Then
                            drINDNew.RelatedOrNot = False
                        Else
                            drINDNew.RelatedOrNot = True
                        End If

                        drINDNew.EPFIslamicEffectiveDate = IIf(dtpCorpEPFIslamicEffectiveDate.EditValue Is Nothing, "1-1-1900", dtpCorpEPFIslamicEffectiveDate.EditValue)

                        drINDNew.CoolingCount = ceCorpCoolingOffCount.EditValue

                        drINDNew.qCompanyID = IIf(CmbCorpCompanyID.EditValue Is Nothing, "", CmbCorpCompanyID.EditValue)
                        ' The technical contact sets are trimmed on insert just as on update.
                        drINDNew.TContactPerson = IIf(TxtCorpTContactPerson.EditValue Is Nothing, "", Trim(TxtCorpTContactPerson.EditValue))
                        drINDNew.TDesignation = IIf(TxtCorpTDesignation.EditValue Is Nothing, "", Trim(TxtCorpTDesignation.EditValue))
                        drINDNew.TICNumber = IIf(TxtCorpTICNumber.EditValue Is Nothing, "", Trim(TxtCorpTICNumber.EditValue))
                        drINDNew.TTel = IIf(TxtCorpTTel.EditValue Is Nothing, "", Trim(TxtCorpTTel.EditValue))
                        drINDNew.TMobile = IIf(TxtCorpTMobile.EditValue Is Nothing, "", Trim(TxtCorpTMobile.EditValue))
                        drINDNew.TEmail = IIf(TxtCorpTEmail.EditValue Is Nothing, "", Trim(TxtCorpTEmail.EditValue))
                        drINDNew.TSecContactPerson = IIf(TxtCorpTSecContactPerson.EditValue Is Nothing, "", Trim(TxtCorpTSecContactPerson.EditValue))
                        drINDNew.TSecDesignation = IIf(TxtCorpTSecDesignation.EditValue Is Nothing, "", Trim(TxtCorpTSecDesignation.EditValue))
                        drINDNew.TSecICNumber = IIf(TxtCorpTSecICNumber.EditValue Is Nothing, "", Trim(TxtCorpTSecICNumber.EditValue))
                        drINDNew.TSecTel = IIf(TxtCorpTSecTel.EditValue Is Nothing, "", Trim(TxtCorpTSecTel.EditValue))
                        drINDNew.TSecMobile = IIf(TxtCorpTSecMobile.EditValue Is Nothing, "", Trim(TxtCorpTSecMobile.EditValue))
                        drINDNew.TSecEmail = IIf(TxtCorpTSecEmail.EditValue Is Nothing, "", Trim(TxtCorpTSecEmail.EditValue))
                        drINDNew.SourceOfFund = IIf(txtSourceOfFund.EditValue Is Nothing, "", Trim(txtSourceOfFund.EditValue))
                        drINDNew.AuthorizedCapital = IIf(txtAuthorizedCapital.EditValue Is Nothing, "", Trim(txtAuthorizedCapital.EditValue))
                        drINDNew.PaidUpCapital = IIf(txtPaidUpCapital.EditValue Is Nothing, "", Trim(txtPaidUpCapital.EditValue))
                        drINDNew.MResidenceType = IIf(TxtMResidenceType.EditValue Is Nothing, "", Trim(TxtMResidenceType.EditValue))
                        drINDNew.NoOfDependent = IIf(TxtNoOfDependent.EditValue Is Nothing, "", Trim(TxtNoOfDependent.EditValue))
                        drINDNew.EducationLevel = IIf(TxtEducationLevel.EditValue Is Nothing, "", Trim(TxtEducationLevel.EditValue))
                        If RadioGroup3.SelectedIndex = 0 Then
                            drINDNew.IsVulnerable = True
                        Else
                            drINDNew.IsVulnerable = False
                        End If

                        drINDNew.ClientTier = IIf(CmbCorpClientTier.EditValue Is Nothing, "", Trim(CmbCorpClientTier.EditValue))
                        drINDNew.Risk = IIf(CmbRiskCorp.Text Is Nothing, "", CmbRiskCorp.Text)

                        ' A row from NewaaAAAAmlaPrincipalSdfRow stays detached until it is added,
                        ' and a detached row is not part of the table sent to the service.
                        DTSaveCorporate.Rows.Add(drINDNew)
                        ' The lookup returned no rows, so the row just added is the only row in
                        ' the table sent here.
                        FendarenServices.SDFTranService.UpdateAmlaPrincipal(DTSaveCorporate)
                        ' As with the update message, this appears before the later stages have
                        ' run.
                        MessageBox.Show("New Amla Added.", "Added", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

#Region "Address"
                    ' Address rows are written only when the form was given a fund code or a
                    ' principal code. A brand-new principal with neither skips this block.
                    If (m_Code <> "" Or m_PrincipalCode <> "") Then
                        ' A fund code narrows the address lookup to that fund and the typed
                        ' principal.
                        If m_Code <> "" Then
                            DTAddressCorporate = FendarenServices.SDFTranService.GetAddressByFundCodeAndPrincipal(CmbFundCode.EditValue, TxtCorporatePrincipal.EditValue)
                        Else
                            ' With no fund code, every row returned for this principal is
                            ' overwritten by the loop below.
                            DTAddressCorporate = FendarenServices.SDFTranService.GetAddressByFundCodeAndPrincipal("%%", TxtCorporatePrincipal.EditValue)
                        End If

                        ' When rows exist, each one gets the same form values. A lookup not
                        ' narrowed by fund code therefore leaves every fund's address for this
                        ' principal identical.
                        If DTAddressCorporate.Rows.Count > 0 Then
                            For i = 0 To DTAddressCorporate.Rows.Count - 1
                                ' Fund code and principal keep their stored values when the
                                ' control is empty. The other address fields are blanked to ""
                                ' instead.
                                DTAddressCorporate(i).qFundCode = IIf(CmbFundCode.EditValue Is Nothing, DTAddressCorporate(i).qFundCode, CmbFundCode.EditValue)
                                ' The principal is overwritten from the box, so editing the code
                                ' in the box moves these address rows to the new code.
                                DTAddressCorporate(i).Principal = IIf(TxtCorporatePrincipal.EditValue Is Nothing, DTAddressCorporate(i).Principal, TxtCorporatePrincipal.EditValue)
                                ' The address contact person is the corporate name, not either
                                ' contact person field.
                                DTAddressCorporate(i).ContactPerson = IIf(TxtCorporateName.EditValue Is Nothing, "", TxtCorporateName.EditValue)
                                ' Street and mailing fields follow the same empty-to-"" rule as
                                ' the principal row, so the two tables hold matching address text.
                                DTAddressCorporate(i).Address = IIf(TxtCorporateAddress.EditValue Is Nothing, "", TxtCorporateAddress.EditValue)
                                DTAddressCorporate(i).PostCode = IIf(TxtCorporatePostcode.EditValue Is Nothing, "", Trim(TxtCorporatePostcode.EditValue))
                                DTAddressCorporate(i).Country = IIf(CmbCorporateCountry.EditValue Is Nothing, "", CmbCorporateCountry.EditValue)
                                DTAddressCorporate(i).State = IIf(CmbCorporateState.EditValue Is Nothing, "", CmbCorporateState.EditValue)
                                DTAddressCorporate(i).City = IIf(CmbCorporateCity.EditValue Is Nothing, "", CmbCorporateCity.EditValue)
                                DTAddressCorporate(i).MailingAddress = IIf(TxtCorporateMailAddress.EditValue Is Nothing, "", TxtCorporateMailAddress.EditValue)
                                DTAddressCorporate(i).MailingPostCode = IIf(TxtCorporateMailPostcode.EditValue Is Nothing, "", Trim(TxtCorporateMailPostcode.EditValue))
                                DTAddressCorporate(i).MailingCountry = IIf(CmbCorporateMailCountry.EditValue Is Nothing, "", CmbCorporateMailCountry.EditValue)
                                DTAddressCorporate(i).MailingCity = IIf(CmbCorporateMailCity.EditValue Is Nothing, "", CmbCorporateMailCity.EditValue)
                                DTAddressCorporate(i).MailingState = IIf(CmbCorporateMailState.EditValue Is Nothing, "", CmbCorporateMailState.EditValue)

                                ' This runs once per row, and each time the whole table goes to
                                ' the service. With three address rows, UpdateAddress is called
                                ' three times.
                                FendarenServices.SDFTranService.UpdateAddress(DTAddressCorporate)
                            Next
                        ElseIf CmbFundCode.EditValue <> "" Then
                            ' This runs only when no address row exists. An insert happens only
                            ' when the fund combo holds a non-empty code, and an empty combo
                            ' compares equal to "" and skips it. A principal-only edit with no
                            ' stored address therefore writes no address.
                            Dim drADD As FendarenServiceRef.RS_SDFTran.dsSDFTran.aaAAAAddressSdfRow
                            ' The new address row is built from the same empty table the lookup
                            ' returned, so it is the only row sent.
                            drADD = DTAddressCorporate.NewaaAAAAddressSdfRow
                            drADD.qFundCode = IIf(CmbFundCode.EditValue Is Nothing, "", CmbFundCode.EditValue)
                            drADD.Principal = IIf(TxtCorporatePrincipal.EditValue Is Nothing, "", TxtCorporatePrincipal.EditValue)
                            drADD.ContactPerson = IIf(TxtCorporateName.EditValue Is Nothing, "", TxtCorporateName.EditValue)
                            drADD.Address = IIf(TxtCorporateAddress.EditValue Is Nothing, "", TxtCorporateAddress.EditValue)
                            drADD.PostCode = IIf(TxtCorporatePostcode.EditValue Is Nothing, "", Trim(TxtCorporatePostcode.EditValue))
                            drADD.Country = IIf(CmbCorporateCountry.EditValue Is Nothing, "", CmbCorporateCountry.EditValue)
                            drADD.State = IIf(CmbCorporateState.EditValue Is Nothing, "", CmbCorporateState.EditValue)
                            drADD.City = IIf(CmbCorporateCity.EditValue Is Nothing, "", CmbCorporateCity.EditValue)
                            drADD.MailingAddress = IIf(TxtCorporateMailAddress.EditValue Is Nothing, "", TxtCorporateMailAddress.EditValue)
                            drADD.MailingPostCode = IIf(TxtCorporateMailPostcode.EditValue Is Nothing, "", Trim(TxtCorporateMailPostcode.EditValue))
                            drADD.MailingCountry = IIf(CmbCorporateMailCountry.EditValue Is Nothing, "", CmbCorporateMailCountry.EditValue)
                            drADD.MailingState = IIf(CmbCorporateMailState.EditValue Is Nothing, "", CmbCorporateMailState.EditValue)
                            drADD.MailingCity = IIf(CmbCorporateMailCity.EditValue Is Nothing, "", CmbCorporateMailCity.EditValue)
                            ' Address columns with no corporate input are stored as empty strings,
                            ' not "N/A".
                            drADD.Email = ""
                            drADD.Website = ""
                            drADD.Tel = ""
                            drADD.Fax = ""
                            drADD.IC = ""
                            drADD.KWSPCode = ""
                            drADD.HiddenName1 = ""
                            drADD.HiddenName2 = ""
                            drADD.HiddenAdd1 = ""
                            drADD.HiddenAdd2 = ""
                            drADD.HiddenAdd3 = ""

                            ' Adding the row attaches it to the table before UpdateAddress sends
                            ' it.
                            DTAddressCorporate.Rows.Add(drADD)
                            FendarenServices.SDFTranService.UpdateAddress(DTAddressCorporate)
                        End If
                    End If
#End Region
#Region "Tax Payer"
                    ' DTCorporateTax is sent as it stands. While the grid is disabled, no
                    ' tax-payer change is saved.
                    If GridControl2.Enabled = True Then
                        ' This is the only tax-payer save on this path. Unlike criteria and
                        ' tagging, it does not depend on m_Code.
                        FendarenServices.SDFTranService.UpdateAmlaTaxPayer(DTCorporateTax)
                    End If
#End Region
#Region "Investment Criteria"
                    ' This stays Nothing when neither mandate option is selected, and that Nothing
                    ' is what gets assigned to InvestmentMandate.
                    Dim Investment As String

                    ' Index 0 of RadioGroup2 gives "Discretionary" and index 1 gives
                    ' "Non-Discretionary". No other index sets the variable.
                    If RadioGroup2.SelectedIndex = 0 Then
                        Investment = "Discretionary"
                    ElseIf RadioGroup2.SelectedIndex = 1 Then
                        Investment = "Non-Discretionary"
                    End If
                    ' Investment criteria are keyed by fund code only, so nothing here is saved
                    ' without m_Code.
                    If m_Code <> "" Then
                        ' The guard tests m_Code, but the criteria are fetched by the fund combo's
                        ' value.
                        DTSaveInvestment = FendarenServices.SDFTranService.GetAmlaInvestmentCriteriaByFundCode(CmbFundCode.EditValue)
                        If DTSaveInvestment.Rows.Count > 0 Then

                            DTSaveInvestment(0).qFundCode = IIf(CmbFundCode.EditValue Is Nothing, "", CmbFundCode.EditValue)
                            DTSaveInvestment(0).InvestmentMandate = Investment

                            ' A blank amount is stored as 0. Any other text goes through CDec,
                            ' which throws on text that is not a number. By then the principal,
                            ' address and tax-payer rows have already been sent, and the exception
                            ' handler does not undo them.
                            If TxtInitialInvesmentAmt.Text = "" Then
                                ' Example: a blank box stores 0, and the text 2500.75 is stored as
                                ' the Decimal 2500.75.
                                DTSaveInvestment(0).InvestmentAmount = 0
                            Else
                                DTSaveInvestment(0).InvestmentAmount = CDec(TxtInitialInvesmentAmt.Text)
                            End If

                            ' Each asset-class choice is stored as 1 when checked and 0 otherwise.
                            If ChkCash.Checked = True Then
                                DTSaveInvestment(0).CashInvestment = 1
                            Else
                                DTSaveInvestment(0).CashInvestment = 0
                            End If

                            If ChkBond.Checked = True Then
                                DTSaveInvestment(0).BondInvestment = 1
                            Else
                                DTSaveInvestment(0).BondInvestment = 0
                            End If

                            If ChkStock.Checked = True Then
                                DTSaveInvestment(0).StockInvestment = 1
                            Else
                                DTSaveInvestment(0).StockInvestment = 0
                            End If

                            If ChkUnitTrust.Checked = True Then
                                DTSaveInvestment(0).UnitTrustInvestment = 1
                            Else
                                DTSaveInvestment(0).UnitTrustInvestment = 0
                            End If

                            If ChkForeignSec.Checked = True Then
                                DTSaveInvestment(0).ForeignSecInvestment = 1
                            Else
                                DTSaveInvestment(0).ForeignSecInvestment = 0
                            End If

                            If ChkEthicalFund.Checked = True Then
                                DTSaveInvestment(0).EthicalFundInvestment = 1
                            Else
                                DTSaveInvestment(0).EthicalFundInvestment = 0
                            End If

                            If ChkSyariahStock.Checked = True Then
                                DTSaveInvestment(0).SyariahStockInvestment = 1
                            Else
                                DTSaveInvestment(0).SyariahStockInvestment = 0
                            End If

                            If ChkIPO.Checked = True Then
                                DTSaveInvestment(0).IPOInvestment = 1
                            Else
                                DTSaveInvestment(0).IPOInvestment = 0
                            End If

                            ' The free text is kept only while Others is checked. Unchecking it
                            ' stores "N/A" and discards the typed text.
                            If ChkOthers.Checked = True Then
                                ' The typed text is stored as shown, without trimming.
                                DTSaveInvestment(0).OthersInvestment = IIf(TxtOthersInvestment.Text Is Nothing, "", TxtOthersInvestment.Text)
                            Else
                                DTSaveInvestment(0).OthersInvestment = "N/A"
                            End If

                            ' Only row 0 of the fetched criteria is changed before the whole table
                            ' is sent.
                            FendarenServices.SDFTranService.UpdateAmlaInvestmentCriteria(DTSaveInvestment)
                        Else
                            Dim drINDNew As FendarenServiceRef.RS_SDFTran.dsSDFTran.aaAAAAmlaInvestmentCriteriaSdfRow
                            ' This insert repeats the update branch's mapping, so any new criteria
                            ' column must be set in both branches.
                            drINDNew = DTSaveInvestment.NewaaAAAAmlaInvestmentCriteriaSdfRow

                            drINDNew.qFundCode = IIf(CmbFundCode.EditValue Is Nothing, "", CmbFundCode.EditValue)
                            ' On insert too, a missing mandate choice passes the unset string
                            ' straight into InvestmentMandate.
                            drINDNew.InvestmentMandate = Investment

                            If TxtInitialInvesmentAmt.Text = "" Then
                                drINDNew.InvestmentAmount = 0
                            Else
                                ' As in the update branch, CDec throws on text that is not a
                                ' number, after the earlier stages have already been sent.
                                drINDNew.InvestmentAmount = CDec(TxtInitialInvesmentAmt.Text)
                            End If

                            If ChkCash.Checked = True Then
                                drINDNew.CashInvestment = 1
                            Else
                                drINDNew.CashInvestment = 0
                            End If

                            If ChkBond.Checked = True Then
                                drINDNew.BondInvestment = 1
                            Else
                                drINDNew.BondInvestment = 0
                            End If

                            If ChkStock.Checked = True Then
                                drINDNew.StockInvestment = 1
                            Else
                                drINDNew.StockInvestment = 0
                            End If

                            If ChkUnitTrust.Checked = True Then
                                drINDNew.UnitTrustInvestment = 1
                            Else
                                drINDNew.UnitTrustInvestment = 0
                            End If

                            If ChkForeignSec.Checked = True Then
                                drINDNew.ForeignSecInvestment = 1
                            Else
                                drINDNew.ForeignSecInvestment = 0
                            End If

                            If ChkEthicalFund.Checked = True Then
                                drINDNew.EthicalFundInvestment = 1
                            Else
                                drINDNew.EthicalFundInvestment = 0
                            End If

                            If ChkSyariahStock.Checked = True Then
                                drINDNew.SyariahStockInvestment = 1
                            Else
                                drINDNew.SyariahStockInvestment = 0
                            End If

                            If ChkIPO.Checked = True Then
                                drINDNew.IPOInvestment = 1
                            Else
                                drINDNew.IPOInvestment = 0
                            End If

                            If ChkOthers.Checked = True Then
                                drINDNew.OthersInvestment = IIf(TxtOthersInvestment.Text Is Nothing, "", TxtOthersInvestment.Text)
                            Else
                                drINDNew.OthersInvestment = "N/A"
                            End If

                            ' The new row has to be added to the table before the call, or it is
                            ' not sent.
                            DTSaveInvestment.Rows.Add(drINDNew)
                            ' The table was empty before the add, so this sends the one new
                            ' criteria row.
                            FendarenServices.SDFTranService.UpdateAmlaInvestmentCriteria(DTSaveInvestment)
                        End If
#End Region

#Region "Tagging"
                        ' This block is still inside the fund-code check above, so tagging is
                        ' written only when the form was opened with a fund code in m_Code. A
                        ' principal-only save never touches tagging.
                        DTTagging = FendarenServices.SDFTranService.GetAmlaPrincipalByFundCodeAndPrincipal(m_Code, TxtCorporatePrincipal.EditValue)
                        ' DTTagging holds the principal rows returned for m_Code and the typed
                        ' principal. Its row count picks between per-row tagging and a single new
                        ' tag built from the text box.
                        If DTTagging.Rows.Count > 0 Then
                            ' Each returned principal row is handled on its own, so several rows
                            ' can each lead to an update or an insert.
                            For x = 0 To DTTagging.Rows.Count - 1

                                ' This looks for a tagging row whose control person is still the
                                ' "N/A" placeholder. If one exists, it is updated with the entered
                                ' control person instead of a second tagging row being added.
                                DTCheckTagging = FendarenServices.SDFTranService.GetAmlaTaggingByFundCodeAndPrincipalAndControlPerson(CmbFundCode.EditValue, DTTagging(x).Principal, "N/A")

                                ' Example: if a row tagged with control person "N/A" exists, it is
                                ' rewritten with the typed control person, rank, beneficial flag
                                ' and relationship. With no such row, a new tag row is inserted.
                                If DTCheckTagging.Rows.Count > 0 Then
                                    ' The update is keyed by m_Code, while the check above used
                                    ' the fund combo. The two name the same fund only while the
                                    ' combo still shows m_Code.
                                    FendarenServices.SDFTranService.UpdateAmlaTaggingByFundNPrincipalNControlPerson(m_Code, DTCheckTagging(0).Principal, TxtTagControlPerson.Text, CmbTagRank.EditValue, CmbBeneficialFlag.EditValue, TxtRelationship.Text)
                                Else
                                    Dim drINDNew As FendarenServiceRef.RS_SDFTran.dsSDFTran.aaAAAAmlaTaggingSdfRow
                                    ' New tag rows go into the form-level DTAmlaTagging table, not
                                    ' into the table used for the check.
                                    drINDNew = DTAmlaTagging.NewaaAAAAmlaTaggingSdfRow
                                    drINDNew.qFundCode = m_Code
                                    drINDNew.Principal = DTTagging(x).Principal
                                    drINDNew.ControlPerson = IIf(TxtTagControlPerson.Text Is Nothing, "", TxtTagControlPerson.Text)
                                    ' Rank and beneficial flag store the combos' edit values, and
                                    ' empty combos give "".
                                    drINDNew.Rank = IIf(CmbTagRank.EditValue Is Nothing, "", CmbTagRank.EditValue)
                                    drINDNew.BeneficialFlag = IIf(CmbBeneficialFlag.EditValue Is Nothing, "", CmbBeneficialFlag.EditValue)
                                    drINDNew.Relationship = IIf(TxtRelationship.Text Is Nothing, "", TxtRelationship.Text)

                                    DTAmlaTagging.Rows.Add(drINDNew)
                                    ' The whole DTAmlaTagging table is sent, including any rows it
                                    ' already held.
                                    FendarenServices.SDFTranService.UpdateAmlaTagging(DTAmlaTagging)
                                    ' AcceptChanges marks the rows just sent as Unchanged. On the
                                    ' next pass through the loop, the table sent again no longer
                                    ' flags them as Added.
                                    DTAmlaTagging.AcceptChanges()

                                End If
                            Next
                        Else
                            ' With no principal row for this fund, the tag is built from the
                            ' principal text box directly.
                            Dim drINDNew As FendarenServiceRef.RS_SDFTran.dsSDFTran.aaAAAAmlaTaggingSdfRow
                            ' This path adds one tag row and sends it without the AcceptChanges
                            ' call used in the loop above.
                            drINDNew = DTAmlaTagging.NewaaAAAAmlaTaggingSdfRow
                            drINDNew.qFundCode = m_Code
                            ' Here the principal is read from the box's Text, while the other
                            ' stages read its EditValue.
                            drINDNew.Principal = IIf(TxtCorporatePrincipal.Text Is Nothing, "", TxtCorporatePrincipal.Text)
                            drINDNew.ControlPerson = IIf(TxtTagControlPerson.Text Is Nothing, "", TxtTagControlPerson.Text)
                            drINDNew.Rank = IIf(CmbTagRank.EditValue Is Nothing, "", CmbTagRank.EditValue)
                            drINDNew.BeneficialFlag = IIf(CmbBeneficialFlag.EditValue Is Nothing, "", CmbBeneficialFlag.EditValue)
                            drINDNew.Relationship = IIf(TxtRelationship.Text Is Nothing, "", TxtRelationship.Text)

                            DTAmlaTagging.Rows.Add(drINDNew)
                            FendarenServices.SDFTranService.UpdateAmlaTagging(DTAmlaTagging)
                        End If
                    End If
#End Region
                    ' The form closes only after a confirmed save with no exception.
                    Me.Close()
                End If
            End If
            ' This is reached whenever no exception escapes, so True comes back even when
            ' validation fails or the user answers No. Only the exception path leaves the False
            ' set at the top.
            SaveCorporate = True
        Catch ex As Exception
            ' Whether the exception is rethrown is decided by the "PresentationPolicy" handling
            ' policy. When it is not rethrown, the function returns False and the form stays open.
            ' Any records already sent by that point stay saved.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                ' Throw with no operand rethrows the caught exception with its original stack
                ' trace, so the caller sees the exception rather than a return value.
                Throw
            End If
        End Try
    End Function
#End Region
End Class
