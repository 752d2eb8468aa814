' Copies the individual-client controls of FormFundPrincipal into typed dsSDFTran rows and hands
' each table to an SDFTranService update call. Each step chooses between update and insert by
' whether its lookup returned rows. The steps run in this order: principal record, principal
' address rows, principal tax grid, then the joint applicant record and its address rows. Only
' when the form holds a fund code in m_Code do the investment criteria, the joint tax grid and the
' control-person tagging follow. Form-level tables such as DTSaveIndividual, DTAddress,
' DTSaveJointApplicant, DTAddressJointApplicant, DTSaveInvestment, DTTagging and DTAmlaTagging
' carry each step's rows from its lookup to its update call. Many joint-applicant columns are read
' from the principal's controls, so the two records share those values.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenServiceRef.RS_SDFTran
Imports FendarenServiceRef

Partial Public Class FormFundPrincipal
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Save"

    ''' <summary>
    ''' Saves the principal's AMLA profile, address rows and tax-payer grid, then the joint
    ''' applicant if one is entered. When a fund is given it then saves the investment criteria, the
    ''' joint tax grid and the control-person tagging, and closes the form. The service calls run
    ''' one after another and nothing here undoes the earlier ones when a later one fails.
    ''' </summary>
    Private Function SaveIndividual() As Boolean
        ' Everything down to Me.Close sits inside this Try, so an exception at any step skips all
        ' later steps, including the close, and the form stays open.
        Try
            ' The result stays False until the very end, so an exception caught and not rethrown
            ' returns False.
            SaveIndividual = False
            ' confirm holds the investment mandate text. It is set only for RadioGroup2 index 0 or
            ' 1; for any other index it keeps Nothing when it is written to InvestmentMandate.
            Dim confirm As String
            ' Every branch of the If chain below assigns confirmName, so it is never Nothing when
            ' it reaches AuthorizationToSign.
            Dim confirmName As String
            ' SelectedIndex 0 gives "Principal Applicant To Sign" and 1 gives "Either One To
            ' Sign". Any other value, including -1 when nothing is chosen, falls through to "Both
            ' To Sign". The same text is stored for the principal and the joint applicant.
            If RadioGrpMode.SelectedIndex = 0 Then
                confirmName = "Principal Applicant To Sign"
            Else
                If RadioGrpMode.SelectedIndex = 1 Then
                    confirmName = "Either One To Sign"
                Else
                    confirmName = "Both To Sign"
                End If
            End If

            ' Nothing below is saved or closed unless the dvpAmla validation rules pass.
            If dvpAmla.Validate Then

                ' Declining here skips the principal, address, tax-payer and joint applicant
                ' saves.
                If MessageBox.Show("Confirm Save Amla?", "Save", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

                    ' Compared as a string, a Nothing m_Code equals "", so it takes the
                    ' principal-only lookup in the same way as an empty one.
                    If m_Code <> "" Then
                        ' CmbFundCode and TxtPrincipal must both hold values here, because
                        ' ToString is called on each of them.
                        DTSaveIndividual = SDFTranService.GetAmlaPrincipalByFundCodeAndPrincipal(CmbFundCode.EditValue.ToString, TxtPrincipal.EditValue.ToString)
                    Else
                        ' When m_Code and TxtPrincipal.Text are both empty, no lookup runs.
                        ' DTSaveIndividual then keeps the table from its previous assignment, and
                        ' the row count check below works on that table.
                        If TxtPrincipal.Text <> "" Then
                            ' This lookup searches by principal code alone, so the match is not
                            ' tied to any fund. Only row 0 of the result is edited below, so when
                            ' several rows match, the others are left as they are.
                            DTSaveIndividual = SDFTranService.GetAmlaPrincipalByPrincipal(TxtPrincipal.EditValue.ToString)
                        End If
                    End If

                    ' An existing row means update. With no row, a new one is inserted only when a
                    ' principal code was typed, so an empty principal with no match saves no
                    ' principal record while the later steps still run.
                    If DTSaveIndividual.Rows.Count > 0 Then
                        'update

                        DTSaveIndividual(0).Principal = IIf(IsNothing(TxtPrincipal.EditValue), "", TxtPrincipal.EditValue.ToString)
                        ' In this update branch each control's EditValue goes through ToString
                        ' first. The insert branch below assigns EditValue as it is and lets the
                        ' typed row's setter convert it.
                        DTSaveIndividual(0).PrincipalType = IIf(IsNothing(CmbClientType.EditValue), "", CmbClientType.EditValue.ToString)
                        ' Salutation stores the combo's display Text rather than its EditValue.
                        ' When the combo's display and value members differ, the shown text is
                        ' what is kept.
                        DTSaveIndividual(0).Salutation = IIf(IsNothing(CmbSalutation.Text), "", CmbSalutation.Text)
                        ' Surname, Firstname and Othername are stored untrimmed, unlike the
                        ' postcodes and the T-prefixed contact fields further down.
                        DTSaveIndividual(0).Surname = IIf(IsNothing(TxtSurname.EditValue), "", TxtSurname.EditValue.ToString)
                        DTSaveIndividual(0).Firstname = IIf(IsNothing(TxtFirstname.EditValue), "", TxtFirstname.EditValue.ToString)
                        DTSaveIndividual(0).Othername = IIf(IsNothing(TxtOthername.EditValue), "", TxtOthername.EditValue.ToString)
                        DTSaveIndividual(0).Gender = IIf(IsNothing(CmbGender.EditValue), "", CmbGender.EditValue.ToString)
                        ' Index 2 of CmbMaritalStatus switches the stored value to the free-text
                        ' TxtOtherMaritalStatus. The same pattern uses index 3 for race, 5 for
                        ' income source, 10 for occupation, 2 for employer business details and 3
                        ' for relationship. Reordering any of these combo lists changes which
                        ' entry reads its free-text box.
                        If CmbMaritalStatus.SelectedIndex = 2 Then
                            ' Example: with CmbMaritalStatus at index 2 and TxtOtherMaritalStatus
                            ' holding "Separated", MaritalStatus is stored as "Separated" and the
                            ' combo's own value is ignored.
                            DTSaveIndividual(0).MaritalStatus = IIf(IsNothing(TxtOtherMaritalStatus.EditValue), "", TxtOtherMaritalStatus.EditValue.ToString)
                        Else
                            DTSaveIndividual(0).MaritalStatus = IIf(IsNothing(CmbMaritalStatus.EditValue), "", CmbMaritalStatus.EditValue.ToString)
                        End If

                        ' Index 3 of CmbRace reads TxtOtherRace. Any other index, including -1 for
                        ' no selection, stores the combo's EditValue.
                        If CmbRace.SelectedIndex = 3 Then
                            DTSaveIndividual(0).Race = IIf(IsNothing(TxtOtherRace.EditValue), "", TxtOtherRace.EditValue.ToString)
                        Else
                            DTSaveIndividual(0).Race = IIf(IsNothing(CmbRace.EditValue), "", CmbRace.EditValue.ToString)
                        End If

                        ' Nationality is matched on the "Other" prefix of its value rather than on
                        ' an index. Item order does not matter here, but renaming that entry does.
                        If Not String.IsNullOrEmpty(CMBNationality.EditValue) AndAlso CMBNationality.EditValue.ToString.StartsWith("Other") Then
                            ' Example: a nationality value of "Other (please specify)" starts with
                            ' "Other", so the stored value comes from CmbOtherNationality instead.
                            ' StartsWith is case-sensitive here, so a value beginning "other" does
                            ' not switch.
                            DTSaveIndividual(0).Nationality = IIf(IsNothing(CmbOtherNationality.EditValue), "", CmbOtherNationality.EditValue.ToString)
                        Else
                            DTSaveIndividual(0).Nationality = IIf(IsNothing(CMBNationality.EditValue), "", CMBNationality.EditValue.ToString)
                        End If

                        ' IIf returns Object, so each assignment is converted at run time to the
                        ' column's type. The "1-1-1900" fallback reads as 1 January 1900 whether
                        ' the culture puts the day or the month first.
                        DTSaveIndividual(0).DateOfBirth = IIf(IsNothing(dtDOB.EditValue), "1-1-1900", dtDOB.EditValue.ToString)
                        DTSaveIndividual(0).Religion = IIf(IsNothing(CmbReligion.EditValue), "", CmbReligion.EditValue.ToString)

                        DTSaveIndividual(0).AnnualIncome = IIf(IsNothing(CmbAnnualIncome.EditValue), "", CmbAnnualIncome.EditValue.ToString)
                        ' Index 5 of cmbSourceIncome reads TxtOtherSourceOfIncome. The joint
                        ' applicant's source-of-income combo uses the same index 5 with its own
                        ' free-text box.
                        If cmbSourceIncome.SelectedIndex = 5 Then
                            DTSaveIndividual(0).SourceOfIncome = IIf(IsNothing(TxtOtherSourceOfIncome.EditValue), "", TxtOtherSourceOfIncome.EditValue.ToString)
                        Else
                            DTSaveIndividual(0).SourceOfIncome = IIf(IsNothing(cmbSourceIncome.EditValue), "", cmbSourceIncome.EditValue.ToString)
                        End If
                        ' TxtICPassport feeds ICNumber here and also the IC column of every
                        ' principal address row written below, so both tables carry the same
                        ' identity number.
                        DTSaveIndividual(0).ICNumber = IIf(IsNothing(TxtICPassport.EditValue), "", TxtICPassport.EditValue.ToString)
                        ' Example: with CmbOccupation at index 10 the typed TxtOtherOccupation
                        ' text is stored. At index 9 or 11 the combo's own value is stored.
                        If CmbOccupation.SelectedIndex = 10 Then
                            DTSaveIndividual(0).Occupation = IIf(IsNothing(TxtOtherOccupation.EditValue), "", TxtOtherOccupation.EditValue.ToString)
                        Else
                            DTSaveIndividual(0).Occupation = IIf(IsNothing(CmbOccupation.EditValue), "", CmbOccupation.EditValue.ToString)
                        End If

                        ' Tel, Mobile and Email take the editor's Text rather than its EditValue,
                        ' so the stored value is the text as shown in the box.
                        DTSaveIndividual(0).Tel = IIf(TxtTel.Text Is Nothing, "", TxtTel.Text)
                        DTSaveIndividual(0).Mobile = IIf(TxtMobile.Text Is Nothing, "", TxtMobile.Text)
                        DTSaveIndividual(0).Email = IIf(TxtEmail.Text Is Nothing, "", TxtEmail.Text)
                        DTSaveIndividual(0).Address = IIf(IsNothing(TxtAddress.EditValue), "", TxtAddress.EditValue)
                        ' Postcodes are trimmed, while the address text is stored as entered.
                        DTSaveIndividual(0).PostCode = IIf(IsNothing(TxtPostcode.EditValue), "", Trim(TxtPostcode.EditValue))
                        DTSaveIndividual(0).Country = IIf(IsNothing(CmbCountry.EditValue), "", CmbCountry.EditValue)
                        DTSaveIndividual(0).State = IIf(IsNothing(CmbState.EditValue), "", CmbState.EditValue)
                        DTSaveIndividual(0).City = IIf(IsNothing(CmbCity.EditValue), "", CmbCity.EditValue)
                        ' The mailing block mirrors the home-address block field for field, each
                        ' read from its own mailing control. None of the mailing columns is copied
                        ' from the home address here.
                        DTSaveIndividual(0).MailingAddress = IIf(IsNothing(TxtMailingAddress.EditValue), "", TxtMailingAddress.EditValue)
                        DTSaveIndividual(0).MailingPostCode = IIf(IsNothing(TxtMailingPostcode.EditValue), "", Trim(TxtMailingPostcode.EditValue))
                        DTSaveIndividual(0).MailingCountry = IIf(IsNothing(CMBMailCountry.EditValue), "", CMBMailCountry.EditValue)
                        DTSaveIndividual(0).MailingState = IIf(IsNothing(CmbMailState.EditValue), "", CmbMailState.EditValue)
                        DTSaveIndividual(0).MailingCity = IIf(IsNothing(CmbMailCity.EditValue), "", CmbMailCity.EditValue)
                        ' When dtpIndivInceptionDate is empty, InceptionDate falls back to "",
                        ' whereas DateOfBirth and the other dates fall back to "1-1-1900".
                        DTSaveIndividual(0).InceptionDate = IIf(IsNothing(dtpIndivInceptionDate.EditValue), "", dtpIndivInceptionDate.EditValue)
                        ' IncomeTaxNumber takes the text box's Text untrimmed. A new joint
                        ' applicant gets "N/A" in this column instead.
                        DTSaveIndividual(0).IncomeTaxNumber = IIf(TxtIncomeTaxNumber.Text Is Nothing, "", TxtIncomeTaxNumber.Text)
                        ' Every save overwrites the audit stamp with UtilityService.g_dtSysNow and
                        ' the current user's U_ID.
                        DTSaveIndividual(0).LastKeyInDate = UtilityService.g_dtSysNow
                        DTSaveIndividual(0).LastKeyInBy = SecurityManager.CurrentUser.U_ID
                        ' Risk is stored from CmbRisk's display Text, not its EditValue.
                        DTSaveIndividual(0).Risk = IIf(CmbRisk.Text Is Nothing, "", CmbRisk.Text)
                        ' BirthTown and BirthCountry come from their combos on the principal's
                        ' record. A new joint applicant gets "N/A" and "N" for these.
                        DTSaveIndividual(0).BirthTown = IIf(IsNothing(CmbBirthTown.EditValue), "", CmbBirthTown.EditValue)
                        DTSaveIndividual(0).BirthCountry = IIf(IsNothing(CmbBirthCountry.EditValue), "", CmbBirthCountry.EditValue)
                        ' The employer block runs from EmployerName to EmployerFax, each column
                        ' read from its own control. Only EmployerBusinessDetails has a free-text
                        ' alternative.
                        DTSaveIndividual(0).EmployerName = IIf(IsNothing(TxtEmployerName.EditValue), "", TxtEmployerName.EditValue)
                        DTSaveIndividual(0).EmployerNatureOfBusiness = IIf(IsNothing(TxtEmployerNatureOfBusiness.EditValue), "", TxtEmployerNatureOfBusiness.EditValue)
                        If CmbEmployerBusinessDetails.SelectedIndex = 2 Then
                            DTSaveIndividual(0).EmployerBusinessDetails = IIf(IsNothing(TxtOtherBusinessDetails.EditValue), "", TxtOtherBusinessDetails.EditValue)
                        Else
                            DTSaveIndividual(0).EmployerBusinessDetails = IIf(IsNothing(CmbEmployerBusinessDetails.EditValue), "", CmbEmployerBusinessDetails.EditValue)
                        End If
                        DTSaveIndividual(0).EmployerBusinessAddress = IIf(IsNothing(TxtEmployerAddress.EditValue), "", TxtEmployerAddress.EditValue)
                        DTSaveIndividual(0).EmployerPostcode = IIf(IsNothing(TxtEmployerPostcode.EditValue), "", Trim(TxtEmployerPostcode.EditValue))
                        DTSaveIndividual(0).EmployerCountry = IIf(IsNothing(CmbEmployerCountry.EditValue), "", CmbEmployerCountry.EditValue)
                        DTSaveIndividual(0).EmployerState = IIf(IsNothing(CmbEmployerState.EditValue), "", CmbEmployerState.EditValue)
                        DTSaveIndividual(0).EmployerCity = IIf(IsNothing(CmbEmployerCity.EditValue), "", CmbEmployerCity.EditValue)
                        DTSaveIndividual(0).EmployerDesignation = IIf(IsNothing(TxtEmployerDesignation.EditValue), "", TxtEmployerDesignation.EditValue)
                        DTSaveIndividual(0).EmployerContact = IIf(IsNothing(TxtEmployerContact.EditValue), "", TxtEmployerContact.EditValue)
                        DTSaveIndividual(0).EmployerYearEmployed = IIf(IsNothing(TxtEmployerYearEmployed.EditValue), "", TxtEmployerYearEmployed.EditValue)
                        DTSaveIndividual(0).EmployerFax = IIf(IsNothing(TxtEmployerFax.EditValue), "", TxtEmployerFax.EditValue)
                        ' TaxDeclare here is the principal's own. The joint applicant takes its
                        ' value from CmbTaxDeclareJointApplicant on both update and insert.
                        DTSaveIndividual(0).TaxDeclare = IIf(IsNothing(CmbTaxDeclare.EditValue), "", CmbTaxDeclare.EditValue)
                        DTSaveIndividual(0).EstimatedNetWorth = IIf(IsNothing(CmbEstimatedNetWorth.EditValue), "", CmbEstimatedNetWorth.EditValue)
                        ' AuthorizationToSign takes the RadioGrpMode text worked out at the top,
                        ' not a field of its own.
                        DTSaveIndividual(0).AuthorizationToSign = confirmName
                        ' RelatedName tests EditValue for Nothing but stores Text, so when a value
                        ' is set, the displayed text is what is saved.
                        DTSaveIndividual(0).RelatedName = IIf(IsNothing(TxtRelatedName.EditValue), "", TxtRelatedName.Text)
                        If CmbRelatedRelationship.SelectedIndex = 3 Then
                            ' Example: with CmbRelatedRelationship at index 3 and TxtOtherRelation
                            ' holding "Cousin", RelatedRelationship becomes "Cousin". At any other
                            ' index the combo's display Text is stored.
                            DTSaveIndividual(0).RelatedRelationship = IIf(IsNothing(TxtOtherRelation.EditValue), "", TxtOtherRelation.EditValue)
                        Else
                            DTSaveIndividual(0).RelatedRelationship = IIf(CmbRelatedRelationship.Text Is Nothing, "", CmbRelatedRelationship.Text)
                        End If
                        ' The second identifier is trimmed before it is stored. Its maturity date
                        ' on the next line falls back to "1-1-1900" when the date editor is empty.
                        DTSaveIndividual(0).SecondIdentifierID = IIf(IsNothing(TxtSecondIdentifierID.EditValue), "", Trim(TxtSecondIdentifierID.EditValue))
                        DTSaveIndividual(0).SecondIdentifierMaturityDT = IIf(IsNothing(dtpSecondIdentifierMaturityDT.EditValue), "1-1-1900", dtpSecondIdentifierMaturityDT.EditValue)
                        ' Only index 0 stores "A". Any other index, including -1 for no selection,
                        ' stores "I".
                        If CmbClientStatus.SelectedIndex = 0 Then
                            DTSaveIndividual(0).ClientStatus = "A"
                        Else
                            DTSaveIndividual(0).ClientStatus = "I"
                        End If

                        ' AutoEmail is 0 only for index 0; every other index, including no
                        ' selection, stores 1. EPFIslamic and RelatedOrNot below follow the same
                        ' shape, with False for index 0 and True otherwise.
                        If CmbAutoEmail.SelectedIndex = 0 Then
                            DTSaveIndividual(0).AutoEmail = 0
                        Else

                            DTSaveIndividual(0).AutoEmail = 1
                        End If

                        If CmbEPFIslamic.SelectedIndex = 0 Then
                            ' EPFIslamic and RelatedOrNot are stored as Booleans, while AutoEmail
                            ' above is stored as 0 or 1. In all three, index 0 maps to the first
                            ' value, either False or 0.
                            DTSaveIndividual(0).EPFIslamic = False
                        Else
                            DTSaveIndividual(0).EPFIslamic = True
                        End If

                        If CmbRelatedOrNot.SelectedIndex = 0 Then
                            DTSaveIndividual(0).RelatedOrNot = False
                        Else
                            DTSaveIndividual(0).RelatedOrNot = True
                        End If
                        DTSaveIndividual(0).EPFIslamicEffectiveDate = IIf(IsNothing(dtpEPFIslamicEffectiveDate.EditValue), "1-1-1900", dtpEPFIslamicEffectiveDate.EditValue)
                        ' The principal's cooling-off count comes straight from the spin edit on
                        ' both update and insert.
                        DTSaveIndividual(0).CoolingCount = ceCoolingOffCount.EditValue
                        ' DomesticBorrow and the T-prefixed contact fields that follow are each
                        ' trimmed, so leading and trailing spaces typed in these boxes are
                        ' dropped.
                        DTSaveIndividual(0).DomesticBorrow = IIf(IsNothing(txtDomesticBorrow.EditValue), "", Trim(txtDomesticBorrow.EditValue))
                        ' qCompanyID stores CmbCompanyID's EditValue untrimmed, unlike the fields
                        ' around it.
                        DTSaveIndividual(0).qCompanyID = IIf(IsNothing(CmbCompanyID.EditValue), "", CmbCompanyID.EditValue)
                        ' The T-prefixed columns form two sets of six: TContactPerson to TEmail,
                        ' then TSecContactPerson to TSecEmail. Each set holds a person,
                        ' designation, IC number, tel, mobile and email, read from matching text
                        ' boxes.
                        DTSaveIndividual(0).TContactPerson = IIf(IsNothing(TxtTContactPerson.EditValue), "", Trim(TxtTContactPerson.EditValue))
                        DTSaveIndividual(0).TDesignation = IIf(IsNothing(TxtTDesignation.EditValue), "", Trim(TxtTDesignation.EditValue))
                        DTSaveIndividual(0).TICNumber = IIf(IsNothing(TxtTICNumber.EditValue), "", Trim(TxtTICNumber.EditValue))
                        DTSaveIndividual(0).TTel = IIf(IsNothing(TxtTTel.EditValue), "", Trim(TxtTTel.EditValue))
                        DTSaveIndividual(0).TMobile = IIf(IsNothing(TxtTMobile.EditValue), "", Trim(TxtTMobile.EditValue))
                        DTSaveIndividual(0).TEmail = IIf(IsNothing(TxtTEmail.EditValue), "", Trim(TxtTEmail.EditValue))
                        DTSaveIndividual(0).TSecContactPerson = IIf(IsNothing(TxtTSecContactPerson.EditValue), "", Trim(TxtTSecContactPerson.EditValue))
                        DTSaveIndividual(0).TSecDesignation = IIf(IsNothing(TxtTSecDesignation.EditValue), "", Trim(TxtTSecDesignation.EditValue))
                        DTSaveIndividual(0).TSecICNumber = IIf(IsNothing(TxtTSecICNumber.EditValue), "", Trim(TxtTSecICNumber.EditValue))
                        DTSaveIndividual(0).TSecTel = IIf(IsNothing(TxtTSecTel.EditValue), "", Trim(TxtTSecTel.EditValue))
                        DTSaveIndividual(0).TSecMobile = IIf(IsNothing(TxtTSecMobile.EditValue), "", Trim(TxtTSecMobile.EditValue))
                        DTSaveIndividual(0).TSecEmail = IIf(IsNothing(TxtTSecEmail.EditValue), "", Trim(TxtTSecEmail.EditValue))
                        ' SourceOfFund, AuthorizedCapital and PaidUpCapital are stored from
                        ' trimmed text, the same way as the contact fields above.
                        DTSaveIndividual(0).SourceOfFund = IIf(IsNothing(txtSourceOfFund.EditValue), "", Trim(txtSourceOfFund.EditValue))
                        DTSaveIndividual(0).AuthorizedCapital = IIf(IsNothing(txtAuthorizedCapital.EditValue), "", Trim(txtAuthorizedCapital.EditValue))
                        DTSaveIndividual(0).PaidUpCapital = IIf(IsNothing(txtPaidUpCapital.EditValue), "", Trim(txtPaidUpCapital.EditValue))
                        DTSaveIndividual(0).MResidenceType = IIf(IsNothing(TxtMResidenceType.EditValue), "", Trim(TxtMResidenceType.EditValue))
                        DTSaveIndividual(0).NoOfDependent = IIf(IsNothing(TxtNoOfDependent.EditValue), "", Trim(TxtNoOfDependent.EditValue))
                        DTSaveIndividual(0).EducationLevel = IIf(IsNothing(TxtEducationLevel.EditValue), "", Trim(TxtEducationLevel.EditValue))

                        ' IsVulnerable is True only when index 0 of RadioGroup3 is chosen.
                        If RadioGroup3.SelectedIndex = 0 Then
                            DTSaveIndividual(0).IsVulnerable = True
                        Else
                            DTSaveIndividual(0).IsVulnerable = False
                        End If
                        ' The update and insert branches are written out separately. A new
                        ' principal column has to be set in both, ahead of the UpdateAmlaPrincipal
                        ' call in each branch.
                        DTSaveIndividual(0).ClientTier = IIf(IsNothing(CmbIndClientTier.EditValue), "", Trim(CmbIndClientTier.EditValue))

                        ' The "Saved" message shows only after the service call returns without an
                        ' exception.
                        SDFTranService.UpdateAmlaPrincipal(DTSaveIndividual)
                        ' MessageBox.Show is modal, so the address and joint-applicant steps below
                        ' wait until the user dismisses this message.
                        MessageBox.Show("Amla's Changes Saved.", "Saved", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ElseIf TxtPrincipal.Text <> "" Then
                        'insert

                        Dim dr As dsSDFTran.aaAAAAmlaPrincipalSdfRow
                        ' NewaaAAAAmlaPrincipalSdfRow only builds a detached row with the table's
                        ' columns. It becomes part of what UpdateAmlaPrincipal sends only after
                        ' Rows.Add further down, so that call has to come before the update.
                        dr = DTSaveIndividual.NewaaAAAAmlaPrincipalSdfRow

                        dr.Principal = IIf(IsNothing(TxtPrincipal.EditValue), "", TxtPrincipal.EditValue)
                        ' PrincipalType is set from CmbClientType on insert. The joint insert uses
                        ' either "Joint" or this same combo, depending on m_Code.
                        dr.PrincipalType = IIf(IsNothing(CmbClientType.EditValue), "", CmbClientType.EditValue)
                        ' On insert, Salutation tests EditValue for Nothing but stores Text. The
                        ' update branch tests and stores Text.
                        dr.Salutation = IIf(IsNothing(CmbSalutation.EditValue), "", CmbSalutation.Text)
                        dr.Surname = IIf(IsNothing(TxtSurname.EditValue), "", TxtSurname.EditValue)
                        dr.Firstname = IIf(IsNothing(TxtFirstname.EditValue), "", TxtFirstname.EditValue)
                        dr.Othername = IIf(IsNothing(TxtOthername.EditValue), "", TxtOthername.EditValue)
                        dr.Gender = IIf(IsNothing(CmbGender.EditValue), "", CmbGender.EditValue)
                        If CmbMaritalStatus.SelectedIndex = 2 Then
                            dr.MaritalStatus = IIf(IsNothing(TxtOtherMaritalStatus.EditValue), "", TxtOtherMaritalStatus.EditValue)
                        Else
                            dr.MaritalStatus = IIf(IsNothing(CmbMaritalStatus.EditValue), "", CmbMaritalStatus.EditValue)
                        End If
                        If CmbRace.SelectedIndex = 3 Then
                            dr.Race = IIf(IsNothing(TxtOtherRace.EditValue), "", TxtOtherRace.EditValue)
                        Else
                            dr.Race = IIf(IsNothing(CmbRace.EditValue), "", CmbRace.EditValue)
                        End If

                        If Not String.IsNullOrEmpty(CMBNationality.EditValue) AndAlso CMBNationality.EditValue.ToString.StartsWith("Other") Then
                            dr.Nationality = IIf(IsNothing(CmbOtherNationality.EditValue), "", CmbOtherNationality.EditValue)
                        Else
                            dr.Nationality = IIf(IsNothing(CMBNationality.EditValue), "", CMBNationality.EditValue)
                        End If

                        dr.DateOfBirth = IIf(IsNothing(dtDOB.EditValue), "1-1-1900", dtDOB.EditValue)
                        dr.Religion = IIf(IsNothing(CmbReligion.EditValue), "", CmbReligion.EditValue)
                        dr.AnnualIncome = IIf(IsNothing(CmbAnnualIncome.EditValue), "", CmbAnnualIncome.EditValue)

                        If cmbSourceIncome.SelectedIndex = 5 Then
                            dr.SourceOfIncome = IIf(IsNothing(TxtOtherSourceOfIncome.EditValue), "", TxtOtherSourceOfIncome.EditValue)
                        Else
                            dr.SourceOfIncome = IIf(IsNothing(cmbSourceIncome.EditValue), "", cmbSourceIncome.EditValue)
                        End If
                        dr.ICNumber = IIf(IsNothing(TxtICPassport.EditValue), "", TxtICPassport.EditValue)
                        If CmbOccupation.SelectedIndex = 10 Then
                            dr.Occupation = IIf(IsNothing(TxtOtherOccupation.EditValue), "", TxtOtherOccupation.EditValue)
                        Else
                            dr.Occupation = IIf(IsNothing(CmbOccupation.EditValue), "", CmbOccupation.EditValue)
                        End If
                        dr.Tel = IIf(TxtTel.Text Is Nothing, "", TxtTel.Text)
                        dr.Mobile = IIf(TxtMobile.Text Is Nothing, "", TxtMobile.Text)
                        dr.Email = IIf(TxtEmail.Text Is Nothing, "", TxtEmail.Text)
                        dr.Address = IIf(IsNothing(TxtAddress.EditValue), "", TxtAddress.EditValue)
                        dr.PostCode = IIf(IsNothing(TxtPostcode.EditValue), "", Trim(TxtPostcode.EditValue))
                        dr.Country = IIf(IsNothing(CmbCountry.EditValue), "", CmbCountry.EditValue)
                        dr.State = IIf(IsNothing(CmbState.EditValue), "", CmbState.EditValue)
                        dr.City = IIf(IsNothing(CmbCity.EditValue), "", CmbCity.EditValue)
                        dr.MailingAddress = IIf(IsNothing(TxtMailingAddress.EditValue), "", TxtMailingAddress.EditValue)
                        dr.MailingPostCode = IIf(IsNothing(TxtMailingPostcode.EditValue), "", Trim(TxtMailingPostcode.EditValue))
                        dr.MailingCountry = IIf(IsNothing(CMBMailCountry.EditValue), "", CMBMailCountry.EditValue)
                        dr.MailingState = IIf(IsNothing(CmbMailState.EditValue), "", CmbMailState.EditValue)
                        dr.MailingCity = IIf(IsNothing(CmbMailCity.EditValue), "", CmbMailCity.EditValue)
                        ' Corporate-only columns get "N/A" only on insert. The update branch above
                        ' never touches them, so an existing record keeps whatever it already
                        ' holds there.
                        dr.ComRegNo = "N/A"
                        dr.CorporateName = "N/A"
                        dr.EntityType = "N/A"
                        dr.NatureOfBusiness = "N/A"
                        dr.Department = "N/A"
                        ' InceptionDate sits among the corporate "N/A" defaults but still reads
                        ' dtpIndivInceptionDate, with "" as its empty fallback.
                        dr.InceptionDate = IIf(IsNothing(dtpIndivInceptionDate.EditValue), "", dtpIndivInceptionDate.EditValue)
                        dr.CorporateStatus = "N/A"
                        dr.CorporateIncomeSource = "N/A"
                        dr.IncomeTaxNumber = IIf(TxtIncomeTaxNumber.Text Is Nothing, "", TxtIncomeTaxNumber.Text)
                        dr.LastKeyInDate = UtilityService.g_dtSysNow
                        dr.LastKeyInBy = SecurityManager.CurrentUser.U_ID
                        dr.Risk = IIf(CmbRisk.Text Is Nothing, "", CmbRisk.Text)
                        dr.RelevantLegalName = "N/A"
                        dr.BirthTown = IIf(IsNothing(CmbBirthTown.EditValue), "", CmbBirthTown.EditValue)
                        dr.BirthCountry = IIf(IsNothing(CmbBirthCountry.EditValue), "", CmbBirthCountry.EditValue)
                        dr.EmployerName = IIf(IsNothing(TxtEmployerName.EditValue), "", TxtEmployerName.EditValue)
                        dr.EmployerNatureOfBusiness = IIf(IsNothing(TxtEmployerNatureOfBusiness.EditValue), "", TxtEmployerNatureOfBusiness.EditValue)

                        If CmbEmployerBusinessDetails.SelectedIndex = 2 Then
                            dr.EmployerBusinessDetails = IIf(IsNothing(TxtOtherBusinessDetails.EditValue), "", TxtOtherBusinessDetails.EditValue)
                        Else
                            dr.EmployerBusinessDetails = IIf(IsNothing(CmbEmployerBusinessDetails.EditValue), "", CmbEmployerBusinessDetails.EditValue)
                        End If
                        dr.EmployerBusinessAddress = IIf(IsNothing(TxtEmployerAddress.EditValue), "", TxtEmployerAddress.EditValue)
                        dr.EmployerPostcode = IIf(IsNothing(TxtEmployerPostcode.EditValue), "", Trim(TxtEmployerPostcode.EditValue))
                        dr.EmployerCountry = IIf(IsNothing(CmbEmployerCountry.EditValue), "", CmbEmployerCountry.EditValue)
                        dr.EmployerState = IIf(IsNothing(CmbEmployerState.EditValue), "", CmbEmployerState.EditValue)
                        dr.EmployerCity = IIf(IsNothing(CmbEmployerCity.EditValue), "", CmbEmployerCity.EditValue)
                        dr.EmployerDesignation = IIf(IsNothing(TxtEmployerDesignation.EditValue), "", TxtEmployerDesignation.EditValue)
                        dr.EmployerYearEmployed = IIf(IsNothing(TxtEmployerYearEmployed.EditValue), "", TxtEmployerYearEmployed.EditValue)
                        dr.EmployerContact = IIf(IsNothing(TxtEmployerContact.EditValue), "", TxtEmployerContact.EditValue)
                        dr.EmployerFax = IIf(IsNothing(TxtEmployerFax.EditValue), "", TxtEmployerFax.EditValue)
                        dr.TaxDeclare = IIf(IsNothing(CmbTaxDeclare.EditValue), "", CmbTaxDeclare.EditValue)
                        dr.EstimatedNetWorth = IIf(IsNothing(CmbEstimatedNetWorth.EditValue), "", CmbEstimatedNetWorth.EditValue)
                        dr.AuthorizationToSign = confirmName
                        dr.RelatedName = IIf(IsNothing(TxtRelatedName.EditValue), "", TxtRelatedName.Text)
                        If CmbRelatedRelationship.SelectedIndex = 3 Then
                            dr.RelatedRelationship = IIf(IsNothing(TxtOtherRelation.EditValue), "", TxtOtherRelation.EditValue)
                        Else
                            dr.RelatedRelationship = IIf(IsNothing(CmbRelatedRelationship.EditValue), "", CmbRelatedRelationship.Text)
                        End If
                        ' Rank 1 marks the principal's row.
                        dr.Rank = CInt("1")
                        ' These six contact and corporate columns are set to "N/A" only on insert.
                        ' No control on this form feeds them, and the update branch does not set
                        ' them.
                        dr.ContactPerson1 = "N/A"
                        dr.ContactPerson2 = "N/A"
                        dr.DesignationCP1 = "N/A"
                        dr.DesignationCP2 = "N/A"
                        dr.CorporateTel = "N/A"
                        dr.CorporateEmail = "N/A"
                        dr.SecondIdentifierID = IIf(IsNothing(TxtSecondIdentifierID.EditValue), "", Trim(TxtSecondIdentifierID.EditValue))
                        dr.SecondIdentifierMaturityDT = IIf(IsNothing(dtpSecondIdentifierMaturityDT.EditValue), "1-1-1900", dtpSecondIdentifierMaturityDT.EditValue)
                        If CmbClientStatus.SelectedIndex = 0 Then
                            dr.ClientStatus = "A"
                        Else
                            dr.ClientStatus = "I"
                        End If
                        If CmbAutoEmail.SelectedIndex = 0 Then
                            dr.AutoEmail = 0
                        Else
                            dr.AutoEmail = 1
                        End If
                        If CmbEPFIslamic.SelectedIndex = 0 Then
                            dr.EPFIslamic = False
                        Else
                            dr.EPFIslamic = True
                        End If
                        If CmbRelatedOrNot.SelectedIndex = 0 Then
                            dr.RelatedOrNot = False
                        Else
                            dr.RelatedOrNot = True
                        End If
                        dr.EPFIslamicEffectiveDate = IIf(IsNothing(dtpEPFIslamicEffectiveDate.EditValue), "1-1-1900", dtpEPFIslamicEffectiveDate.EditValue)
                        dr.CoolingCount = ceCoolingOffCount.EditValue
                        dr.DomesticBorrow = IIf(IsNothing(txtDomesticBorrow.EditValue), "", Trim(txtDomesticBorrow.EditValue))
                        dr.qCompanyID = IIf(IsNothing(CmbCompanyID.EditValue), "", CmbCompanyID.EditValue)
                        dr.TContactPerson = IIf(IsNothing(TxtTContactPerson.EditValue), "", Trim(TxtTContactPerson.EditValue))
                        dr.TDesignation = IIf(IsNothing(TxtTDesignation.EditValue), "", Trim(TxtTDesignation.EditValue))
                        dr.TICNumber = IIf(IsNothing(TxtTICNumber.EditValue), "", Trim(TxtTICNumber.EditValue))
                        dr.TTel = IIf(IsNothing(TxtTTel.EditValue), "", Trim(TxtTTel.EditValue))
                        dr.TMobile = IIf(IsNothing(TxtTMobile.EditValue), "", Trim(TxtTMobile.EditValue))
                        dr.TEmail = IIf(IsNothing(TxtTEmail.EditValue), "", Trim(TxtTEmail.EditValue))
                        dr.TSecContactPerson = IIf(IsNothing(TxtTSecContactPerson.EditValue), "", Trim(TxtTSecContactPerson.EditValue))
                        dr.TSecDesignation = IIf(IsNothing(TxtTSecDesignation.EditValue), "", Trim(TxtTSecDesignation.EditValue))
                        dr.TSecICNumber = IIf(IsNothing(TxtTSecICNumber.EditValue), "", Trim(TxtTSecICNumber.EditValue))
                        dr.TSecTel = IIf(IsNothing(TxtTSecTel.EditValue), "", Trim(TxtTSecTel.EditValue))
                        dr.TSecMobile = IIf(IsNothing(TxtTSecMobile.EditValue), "", Trim(TxtTSecMobile.EditValue))
                        dr.TSecEmail = IIf(IsNothing(TxtTSecEmail.EditValue), "", Trim(TxtTSecEmail.EditValue))
                        dr.SourceOfFund = IIf(IsNothing(txtSourceOfFund.EditValue), "", Trim(txtSourceOfFund.EditValue))
                        dr.AuthorizedCapital = IIf(IsNothing(txtAuthorizedCapital.EditValue), "", Trim(txtAuthorizedCapital.EditValue))
                        dr.PaidUpCapital = IIf(IsNothing(txtPaidUpCapital.EditValue), "", Trim(txtPaidUpCapital.EditValue))
                        dr.MResidenceType = IIf(IsNothing(TxtMResidenceType.EditValue), "", Trim(TxtMResidenceType.EditValue))
                        dr.NoOfDependent = IIf(IsNothing(TxtNoOfDependent.EditValue), "", Trim(TxtNoOfDependent.EditValue))
                        dr.EducationLevel = IIf(IsNothing(TxtEducationLevel.EditValue), "", Trim(TxtEducationLevel.EditValue))

                        If RadioGroup3.SelectedIndex = 0 Then
                            dr.IsVulnerable = True
                        Else
                            dr.IsVulnerable = False
                        End If
                        dr.ClientTier = IIf(IsNothing(CmbIndClientTier.EditValue), "", Trim(CmbIndClientTier.EditValue))

                        ' After Rows.Add the row's RowState is Added, and it is part of the table
                        ' handed to UpdateAmlaPrincipal on the next line.
                        DTSaveIndividual.Rows.Add(dr)
                        SDFTranService.UpdateAmlaPrincipal(DTSaveIndividual)
                        MessageBox.Show("New AMLA Added.", "Added", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    End If

                    ' Address records are kept in step only when the form was opened for a fund or
                    ' a principal. The inner test skips only when both the fund code and the
                    ' principal are Nothing; for example, fund Nothing with principal "P1" still
                    ' goes ahead.
                    If (m_Code <> "" Or m_PrincipalCode <> "") AndAlso Not (IsNothing(CmbFundCode.EditValue) And IsNothing(TxtPrincipal.EditValue)) Then


                        ' With m_Code set, the address lookup passes the fund combo's EditValue as
                        ' it is, not m_Code, together with TxtPrincipal's EditValue.
                        If m_Code <> "" Then
                            DTAddress = SDFTranService.GetAddressByFundCodeAndPrincipal(CmbFundCode.EditValue, TxtPrincipal.EditValue)
                        Else
                            ' With no m_Code, the literal "%%" is sent in the fund-code position;
                            ' what it matches is decided by the service.
                            DTAddress = SDFTranService.GetAddressByFundCodeAndPrincipal("%%", TxtPrincipal.EditValue)
                        End If

                        ' A non-empty result leads to the in-place rewrite of every row found. An
                        ' empty one leads to the create branch, which also needs a fund code.
                        If DTAddress.Rows.Count > 0 Then

                            ' Every address row found for this principal receives the same values
                            ' from the form, so one principal's addresses under several funds end
                            ' up identical.
                            For i = 0 To DTAddress.Rows.Count - 1

                                ' A blank fund combo keeps each row's own qFundCode, and a blank
                                ' principal keeps its own Principal. Otherwise every row is moved
                                ' to the chosen fund and principal.
                                DTAddress(i).qFundCode = IIf(IsNothing(CmbFundCode.EditValue), DTAddress(i).qFundCode, CmbFundCode.EditValue)
                                DTAddress(i).Principal = IIf(IsNothing(TxtPrincipal.EditValue), DTAddress(i).Principal, TxtPrincipal.EditValue)
                                ' ContactPerson on each address row takes the first name only, not
                                ' the surname. The joint address rows below do the same with the
                                ' joint first name.
                                DTAddress(i).ContactPerson = IIf(IsNothing(TxtFirstname.EditValue), "", TxtFirstname.EditValue)
                                ' Unlike the insert below, this update leaves Website, Fax and the
                                ' Hidden fields as they were.
                                DTAddress(i).Address = IIf(IsNothing(TxtAddress.EditValue), "", TxtAddress.EditValue)
                                ' The home and mailing address columns are written again here from
                                ' the same controls used for the AMLA record, so both tables end
                                ' up with the same address text.
                                DTAddress(i).PostCode = IIf(IsNothing(TxtPostcode.EditValue), "", Trim(TxtPostcode.EditValue))
                                DTAddress(i).Country = IIf(IsNothing(CmbCountry.EditValue), "", CmbCountry.EditValue)
                                DTAddress(i).State = IIf(IsNothing(CmbState.EditValue), "", CmbState.EditValue)
                                DTAddress(i).City = IIf(IsNothing(CmbCity.EditValue), "", CmbCity.EditValue)
                                DTAddress(i).MailingAddress = IIf(IsNothing(TxtMailingAddress.EditValue), "", TxtMailingAddress.EditValue)
                                DTAddress(i).MailingPostCode = IIf(IsNothing(TxtMailingPostcode.EditValue), "", Trim(TxtMailingPostcode.EditValue))
                                DTAddress(i).MailingCountry = IIf(IsNothing(CMBMailCountry.EditValue), "", CMBMailCountry.EditValue)
                                DTAddress(i).MailingCity = IIf(IsNothing(CmbMailCity.EditValue), "", CmbMailCity.EditValue)
                                DTAddress(i).MailingState = IIf(IsNothing(CmbMailState.EditValue), "", CmbMailState.EditValue)
                                ' Email and Tel test EditValue for Nothing but store the displayed
                                ' Text.
                                DTAddress(i).Email = IIf(IsNothing(TxtEmail.EditValue), "", TxtEmail.Text)
                                DTAddress(i).Tel = IIf(IsNothing(TxtTel.EditValue), "", TxtTel.Text)
                                DTAddress(i).IC = IIf(IsNothing(TxtICPassport.EditValue), "", TxtICPassport.EditValue)
                                ' KWSPCode is read from TxtKwspCode only for the principal's
                                ' address rows. Joint address rows get "" in this column, whether
                                ' new or updated.
                                DTAddress(i).KWSPCode = IIf(IsNothing(TxtKwspCode.EditValue), "", TxtKwspCode.EditValue)

                                ' UpdateAddress is called inside the loop, once per row, each time
                                ' with the whole DTAddress table. Three address rows therefore
                                ' mean three calls.
                                SDFTranService.UpdateAddress(DTAddress)

                            Next
                        Else
                            ' An empty fund code skips creating an address row, so no row is
                            ' written with a blank qFundCode.
                            If CmbFundCode.EditValue <> "" Then

                                ' The test above is also false when CmbFundCode.EditValue is
                                ' Nothing, because VB compares Nothing as equal to "". Example:
                                ' when the form was opened with m_PrincipalCode "P1" and no
                                ' m_Code, and the "%%" lookup finds nothing, a row is created only
                                ' if the fund combo has a value.
                                Dim dr As dsSDFTran.aaAAAAddressSdfRow
                                ' DTAddress came back empty from the lookup, so after Rows.Add it
                                ' holds exactly this one new row.
                                dr = DTAddress.NewaaAAAAddressSdfRow
                                dr.qFundCode = IIf(IsNothing(CmbFundCode.EditValue), "", CmbFundCode.EditValue)
                                dr.Principal = IIf(IsNothing(TxtPrincipal.EditValue), "", TxtPrincipal.EditValue)
                                dr.ContactPerson = IIf(IsNothing(TxtFirstname.EditValue), "", TxtFirstname.EditValue)
                                dr.Address = IIf(IsNothing(TxtAddress.EditValue), "", TxtAddress.EditValue)
                                dr.PostCode = IIf(IsNothing(TxtPostcode.EditValue), "", Trim(TxtPostcode.EditValue))
                                dr.Country = IIf(IsNothing(CmbCountry.EditValue), "", CmbCountry.EditValue)
                                dr.State = IIf(IsNothing(CmbState.EditValue), "", CmbState.EditValue)
                                dr.City = IIf(IsNothing(CmbCity.EditValue), "", CmbCity.EditValue)
                                dr.MailingAddress = IIf(IsNothing(TxtMailingAddress.EditValue), "", TxtMailingAddress.EditValue)
                                dr.MailingPostCode = IIf(IsNothing(TxtMailingPostcode.EditValue), "", Trim(TxtMailingPostcode.EditValue))
                                dr.MailingCountry = IIf(IsNothing(CMBMailCountry.EditValue), "", CMBMailCountry.EditValue)
                                dr.MailingState = IIf(IsNothing(CmbMailState.EditValue), "", CmbMailState.EditValue)
                                dr.MailingCity = IIf(IsNothing(CmbMailCity.EditValue), "", CmbMailCity.EditValue)
                                dr.Email = IIf(IsNothing(TxtEmail.EditValue), "", TxtEmail.Text)
                                ' New address rows start with Website, Fax and the Hidden name and
                                ' address fields empty, since no control on this form feeds them.
                                dr.Website = ""
                                dr.Tel = IIf(IsNothing(TxtTel.EditValue), "", TxtTel.Text)
                                dr.Fax = ""
                                dr.IC = IIf(IsNothing(TxtICPassport.EditValue), "", TxtICPassport.EditValue)
                                dr.KWSPCode = IIf(IsNothing(TxtKwspCode.EditValue), "", TxtKwspCode.EditValue)
                                dr.HiddenName1 = ""
                                dr.HiddenName2 = ""
                                dr.HiddenAdd1 = ""
                                dr.HiddenAdd2 = ""
                                dr.HiddenAdd3 = ""
                                DTAddress.Rows.Add(dr)
                                SDFTranService.UpdateAddress(DTAddress)

                            End If
                        End If

                    End If

                    ' DTIndividualTax is written only while GridControl1 is enabled, whether the
                    ' principal was just inserted or updated.
                    If GridControl1.Enabled = True Then
                        ' UpdateAmlaTaxPayer receives the grid's table as it stands. Nothing here
                        ' sets its fund or principal columns from the form.
                        SDFTranService.UpdateAmlaTaxPayer(DTIndividualTax)
                    End If


                    'SAVE JOINT APPLICANT
                    If TxtJointApplicantPrincipal.Text <> vbNullString Then

                        ' This uses the same lookup rule as the principal: by fund and principal
                        ' when the form has m_Code, otherwise by principal alone.
                        If m_Code <> "" Then
                            ' The fund combo's EditValue and the joint principal's EditValue are
                            ' passed without ToString, unlike the principal lookup at the top.
                            DTSaveJointApplicant = SDFTranService.GetAmlaPrincipalByFundCodeAndPrincipal(CmbFundCode.EditValue, TxtJointApplicantPrincipal.EditValue)
                        Else
                            DTSaveJointApplicant = SDFTranService.GetAmlaPrincipalByPrincipal(TxtJointApplicantPrincipal.EditValue)
                        End If

                        ' When a match exists, row 0 is updated in place. PrincipalType,
                        ' MaritalStatus, Race, Nationality, Religion, Mobile, IncomeTaxNumber,
                        ' Risk, RelatedName, CoolingCount and the second-identifier columns are
                        ' not set here, so they keep their stored values.
                        If DTSaveJointApplicant.Rows.Count > 0 Then

                            DTSaveJointApplicant(0).Principal = IIf(IsNothing(TxtJointApplicantPrincipal.EditValue), "", TxtJointApplicantPrincipal.EditValue)
                            ' The joint salutation stores the combo's EditValue, whereas the
                            ' principal's stores its display Text.
                            DTSaveJointApplicant(0).Salutation = IIf(IsNothing(CmbJointApplicantSalutation.EditValue), "", CmbJointApplicantSalutation.EditValue)
                            DTSaveJointApplicant(0).Surname = IIf(IsNothing(TxtJointApplicantSurname.EditValue), "", TxtJointApplicantSurname.EditValue)
                            DTSaveJointApplicant(0).Firstname = IIf(IsNothing(TxtJointApplicantFirstname.EditValue), "", TxtJointApplicantFirstname.EditValue)
                            DTSaveJointApplicant(0).Othername = IIf(IsNothing(TxtJointApplicantOthername.EditValue), "", TxtJointApplicantOthername.EditValue)
                            DTSaveJointApplicant(0).Gender = IIf(IsNothing(CmbJointApplicantGender.EditValue), "", CmbJointApplicantGender.EditValue)
                            DTSaveJointApplicant(0).DateOfBirth = IIf(IsNothing(dtJointApplicantDOB.EditValue), "1-1-1900", dtJointApplicantDOB.EditValue)
                            DTSaveJointApplicant(0).AnnualIncome = IIf(IsNothing(CmbJointApplicantAnnualIncome.EditValue), "", CmbJointApplicantAnnualIncome.EditValue)

                            If CmbJointApplicantSourceOfIncome.SelectedIndex = 5 Then
                                DTSaveJointApplicant(0).SourceOfIncome = IIf(IsNothing(TxtOtherJASourceOfIncome.EditValue), "", TxtOtherJASourceOfIncome.EditValue)
                            Else
                                DTSaveJointApplicant(0).SourceOfIncome = IIf(IsNothing(CmbJointApplicantSourceOfIncome.EditValue), "", CmbJointApplicantSourceOfIncome.EditValue)
                            End If
                            DTSaveJointApplicant(0).ICNumber = IIf(IsNothing(TxtJointApplicantICPassport.EditValue), "", TxtJointApplicantICPassport.EditValue)
                            ' The joint occupation comes straight from a text box. There is no
                            ' index-based switch to a free-text box like the one on the
                            ' principal's CmbOccupation.
                            DTSaveJointApplicant(0).Occupation = IIf(IsNothing(TxtJointApplicantOccupation.EditValue), "", TxtJointApplicantOccupation.EditValue)
                            DTSaveJointApplicant(0).Tel = IIf(IsNothing(TxtJointApplicantContact.EditValue), "", TxtJointApplicantContact.EditValue)
                            DTSaveJointApplicant(0).Email = IIf(IsNothing(TxtJointApplicantEmail.EditValue), "", TxtJointApplicantEmail.EditValue)
                            DTSaveJointApplicant(0).Address = IIf(IsNothing(TxtJointApplicantAddress.EditValue), "", TxtJointApplicantAddress.EditValue)
                            DTSaveJointApplicant(0).PostCode = IIf(IsNothing(TxtJointApplicantPostcode.EditValue), "", Trim(TxtJointApplicantPostcode.EditValue))
                            DTSaveJointApplicant(0).Country = IIf(IsNothing(CmbJointApplicantCountry.EditValue), "", CmbJointApplicantCountry.EditValue)
                            DTSaveJointApplicant(0).State = IIf(IsNothing(CmbJointApplicantState.EditValue), "", CmbJointApplicantState.EditValue)
                            DTSaveJointApplicant(0).City = IIf(IsNothing(CmbJointApplicantCity.EditValue), "", CmbJointApplicantCity.EditValue)
                            DTSaveJointApplicant(0).MailingAddress = IIf(IsNothing(TxtJointApplicantMailAddress.EditValue), "", TxtJointApplicantMailAddress.EditValue)
                            DTSaveJointApplicant(0).MailingPostCode = IIf(IsNothing(TxtJointApplicantMailPostcode.EditValue), "", Trim(TxtJointApplicantMailPostcode.EditValue))
                            DTSaveJointApplicant(0).MailingCountry = IIf(IsNothing(CmbJointApplicantMailCountry.EditValue), "", CmbJointApplicantMailCountry.EditValue)
                            DTSaveJointApplicant(0).MailingState = IIf(IsNothing(CmbJointApplicantMailState.EditValue), "", CmbJointApplicantMailState.EditValue)
                            DTSaveJointApplicant(0).MailingCity = IIf(IsNothing(CmbJointApplicantMailCity.EditValue), "", CmbJointApplicantMailCity.EditValue)
                            ' The joint applicant has no inception date control of its own, so it
                            ' takes the principal's dtpIndivInceptionDate.
                            DTSaveJointApplicant(0).InceptionDate = IIf(IsNothing(dtpIndivInceptionDate.EditValue), "", dtpIndivInceptionDate.EditValue)
                            DTSaveJointApplicant(0).LastKeyInDate = UtilityService.g_dtSysNow
                            DTSaveJointApplicant(0).LastKeyInBy = SecurityManager.CurrentUser.U_ID
                            ' On update, the joint EmployerCountry is read from
                            ' cmbCorpCountryOfRegistration. The joint insert stores "N" in this
                            ' column.
                            DTSaveJointApplicant(0).EmployerCountry = IIf(IsNothing(cmbCorpCountryOfRegistration.EditValue), "", cmbCorpCountryOfRegistration.EditValue)
                            DTSaveJointApplicant(0).TaxDeclare = IIf(IsNothing(CmbTaxDeclareJointApplicant.EditValue), "", CmbTaxDeclareJointApplicant.EditValue)
                            ' The joint record gets the same signing authority text as the
                            ' principal.
                            DTSaveJointApplicant(0).AuthorizationToSign = confirmName
                            ' The joint RelatedRelationship comes from TxtJointApplicantRelation
                            ' with no index switch.
                            DTSaveJointApplicant(0).RelatedRelationship = IIf(IsNothing(TxtJointApplicantRelation.EditValue), "", TxtJointApplicantRelation.EditValue)

                            ' The joint applicant's status, auto-email, EPF Islamic and related
                            ' flags all read the principal's combos, using the same index-to-value
                            ' mapping.
                            If CmbClientStatus.SelectedIndex = 0 Then
                                DTSaveJointApplicant(0).ClientStatus = "A"
                            Else
                                DTSaveJointApplicant(0).ClientStatus = "I"
                            End If

                            If CmbAutoEmail.SelectedIndex = 0 Then
                                DTSaveJointApplicant(0).AutoEmail = 0
                            Else
                                DTSaveJointApplicant(0).AutoEmail = 1
                            End If

                            If CmbEPFIslamic.SelectedIndex = 0 Then
                                DTSaveJointApplicant(0).EPFIslamic = False
                            Else
                                DTSaveJointApplicant(0).EPFIslamic = True
                            End If

                            If CmbRelatedOrNot.SelectedIndex = 0 Then
                                DTSaveJointApplicant(0).RelatedOrNot = False
                            Else
                                DTSaveJointApplicant(0).RelatedOrNot = True
                            End If
                            DTSaveJointApplicant(0).EPFIslamicEffectiveDate = IIf(IsNothing(dtpEPFIslamicEffectiveDate.EditValue), "1-1-1900", dtpEPFIslamicEffectiveDate.EditValue)
                            ' From here on the company, contact-person, funding, residence,
                            ' education and tier values come from the principal's controls, so
                            ' both records carry the same values.
                            DTSaveJointApplicant(0).qCompanyID = IIf(IsNothing(CmbCompanyID.EditValue), "", CmbCompanyID.EditValue)
                            DTSaveJointApplicant(0).TContactPerson = IIf(IsNothing(TxtTContactPerson.EditValue), "", Trim(TxtTContactPerson.EditValue))
                            DTSaveJointApplicant(0).TDesignation = IIf(IsNothing(TxtTDesignation.EditValue), "", Trim(TxtTDesignation.EditValue))
                            DTSaveJointApplicant(0).TICNumber = IIf(IsNothing(TxtTICNumber.EditValue), "", Trim(TxtTICNumber.EditValue))
                            DTSaveJointApplicant(0).TTel = IIf(IsNothing(TxtTTel.EditValue), "", Trim(TxtTTel.EditValue))
                            DTSaveJointApplicant(0).TMobile = IIf(IsNothing(TxtTMobile.EditValue), "", Trim(TxtTMobile.EditValue))
                            DTSaveJointApplicant(0).TEmail = IIf(IsNothing(TxtTEmail.EditValue), "", Trim(TxtTEmail.EditValue))
                            DTSaveJointApplicant(0).TSecContactPerson = IIf(IsNothing(TxtTSecContactPerson.EditValue), "", Trim(TxtTSecContactPerson.EditValue))
                            DTSaveJointApplicant(0).TSecDesignation = IIf(IsNothing(TxtTSecDesignation.EditValue), "", Trim(TxtTSecDesignation.EditValue))
                            DTSaveJointApplicant(0).TSecICNumber = IIf(IsNothing(TxtTSecICNumber.EditValue), "", Trim(TxtTSecICNumber.EditValue))
                            DTSaveJointApplicant(0).TSecTel = IIf(IsNothing(TxtTSecTel.EditValue), "", Trim(TxtTSecTel.EditValue))
                            DTSaveJointApplicant(0).TSecMobile = IIf(IsNothing(TxtTSecMobile.EditValue), "", Trim(TxtTSecMobile.EditValue))
                            DTSaveJointApplicant(0).TSecEmail = IIf(IsNothing(TxtTSecEmail.EditValue), "", Trim(TxtTSecEmail.EditValue))
                            DTSaveJointApplicant(0).DomesticBorrow = IIf(IsNothing(txtDomesticBorrow.EditValue), "", Trim(txtDomesticBorrow.EditValue))
                            DTSaveJointApplicant(0).SourceOfFund = IIf(IsNothing(txtSourceOfFund.EditValue), "", Trim(txtSourceOfFund.EditValue))
                            DTSaveJointApplicant(0).AuthorizedCapital = IIf(IsNothing(txtAuthorizedCapital.EditValue), "", Trim(txtAuthorizedCapital.EditValue))
                            DTSaveJointApplicant(0).PaidUpCapital = IIf(IsNothing(txtPaidUpCapital.EditValue), "", Trim(txtPaidUpCapital.EditValue))
                            DTSaveJointApplicant(0).MResidenceType = IIf(IsNothing(TxtMResidenceType.EditValue), "", Trim(TxtMResidenceType.EditValue))
                            DTSaveJointApplicant(0).NoOfDependent = IIf(IsNothing(TxtNoOfDependent.EditValue), "", Trim(TxtNoOfDependent.EditValue))
                            DTSaveJointApplicant(0).EducationLevel = IIf(IsNothing(TxtEducationLevel.EditValue), "", Trim(TxtEducationLevel.EditValue))

                            If RadioGroup3.SelectedIndex = 0 Then
                                DTSaveJointApplicant(0).IsVulnerable = True
                            Else
                                DTSaveJointApplicant(0).IsVulnerable = False
                            End If

                            DTSaveJointApplicant(0).ClientTier = IIf(IsNothing(CmbIndClientTier.EditValue), "", Trim(CmbIndClientTier.EditValue))
                            ' The joint record is sent without any confirmation message, on update
                            ' and on insert alike, unlike the principal's save above.
                            SDFTranService.UpdateAmlaPrincipal(DTSaveJointApplicant)

                        Else
                            ' DTSaveJointApplicant came back empty from the lookup, so after
                            ' Rows.Add it holds only this new joint row.
                            Dim dr As dsSDFTran.aaAAAAmlaPrincipalSdfRow
                            dr = DTSaveJointApplicant.NewaaAAAAmlaPrincipalSdfRow

                            dr.Principal = IIf(IsNothing(TxtJointApplicantPrincipal.EditValue), "", TxtJointApplicantPrincipal.EditValue)

                            ' PrincipalType is "Joint" when saving under a fund. Without m_Code,
                            ' the new joint record takes the principal's client type.
                            If m_Code = "" Then
                                dr.PrincipalType = IIf(IsNothing(CmbClientType.EditValue), "", CmbClientType.EditValue)
                            Else
                                dr.PrincipalType = "Joint"
                            End If

                            dr.Salutation = IIf(IsNothing(CmbJointApplicantSalutation.EditValue), "", CmbJointApplicantSalutation.EditValue)
                            dr.Surname = IIf(IsNothing(TxtJointApplicantSurname.EditValue), "", TxtJointApplicantSurname.EditValue)
                            dr.Firstname = IIf(IsNothing(TxtJointApplicantFirstname.EditValue), "", TxtJointApplicantFirstname.EditValue)
                            dr.Othername = IIf(IsNothing(TxtJointApplicantOthername.EditValue), "", TxtJointApplicantOthername.EditValue)
                            dr.Gender = IIf(IsNothing(CmbJointApplicantGender.EditValue), "", CmbJointApplicantGender.EditValue)
                            ' Fields the form does not collect for a joint applicant are filled
                            ' with fixed values, "N/A" or "N", on insert only. The update branch
                            ' above leaves them as stored.
                            dr.MaritalStatus = "N/A"
                            dr.Race = "N/A"
                            dr.Nationality = "N/A"
                            dr.DateOfBirth = IIf(IsNothing(dtJointApplicantDOB.EditValue), "1-1-1900", dtJointApplicantDOB.EditValue)
                            dr.Religion = "N/A"
                            dr.AnnualIncome = IIf(IsNothing(CmbJointApplicantAnnualIncome.EditValue), "", CmbJointApplicantAnnualIncome.EditValue)
                            If CmbJointApplicantSourceOfIncome.SelectedIndex = 5 Then
                                dr.SourceOfIncome = IIf(IsNothing(TxtOtherJASourceOfIncome.EditValue), "", TxtOtherJASourceOfIncome.EditValue)
                            Else
                                dr.SourceOfIncome = IIf(IsNothing(CmbJointApplicantSourceOfIncome.EditValue), "", CmbJointApplicantSourceOfIncome.EditValue)
                            End If
                            dr.ICNumber = IIf(IsNothing(TxtJointApplicantICPassport.EditValue), "", TxtJointApplicantICPassport.EditValue)
                            dr.Occupation = IIf(IsNothing(TxtJointApplicantOccupation.EditValue), "", TxtJointApplicantOccupation.EditValue)
                            dr.Tel = IIf(IsNothing(TxtJointApplicantContact.EditValue), "", TxtJointApplicantContact.EditValue)
                            ' Tel and Mobile both come from TxtJointApplicantContact on insert;
                            ' the update branch sets Tel only.
                            dr.Mobile = IIf(IsNothing(TxtJointApplicantContact.EditValue), "", TxtJointApplicantContact.EditValue)
                            dr.Email = IIf(IsNothing(TxtJointApplicantEmail.EditValue), "", TxtJointApplicantEmail.EditValue)
                            dr.Address = IIf(IsNothing(TxtJointApplicantAddress.EditValue), "", TxtJointApplicantAddress.EditValue)
                            dr.PostCode = IIf(IsNothing(TxtJointApplicantPostcode.EditValue), "", Trim(TxtJointApplicantPostcode.EditValue))
                            dr.Country = IIf(IsNothing(CmbJointApplicantCountry.EditValue), "", CmbJointApplicantCountry.EditValue)
                            dr.State = IIf(IsNothing(CmbJointApplicantState.EditValue), "", CmbJointApplicantState.EditValue)
                            dr.City = IIf(IsNothing(CmbJointApplicantCity.EditValue), "", CmbJointApplicantCity.EditValue)
                            dr.MailingAddress = IIf(IsNothing(TxtJointApplicantMailAddress.EditValue), "", TxtJointApplicantMailAddress.EditValue)
                            dr.MailingPostCode = IIf(IsNothing(TxtJointApplicantMailPostcode.EditValue), "", Trim(TxtJointApplicantMailPostcode.EditValue))
                            dr.MailingCountry = IIf(IsNothing(CmbJointApplicantMailCountry.EditValue), "", CmbJointApplicantMailCountry.EditValue)
                            dr.MailingState = IIf(IsNothing(CmbJointApplicantMailState.EditValue), "", CmbJointApplicantMailState.EditValue)
                            dr.MailingCity = IIf(IsNothing(CmbJointApplicantMailCity.EditValue), "", CmbJointApplicantMailCity.EditValue)
                            dr.ComRegNo = "N/A"
                            dr.CorporateName = "N/A"
                            dr.EntityType = "N/A"
                            dr.NatureOfBusiness = "N/A"
                            dr.Department = "N/A"
                            dr.InceptionDate = IIf(IsNothing(dtpIndivInceptionDate.EditValue), "", dtpIndivInceptionDate.EditValue)
                            dr.CorporateStatus = "N/A"
                            dr.CorporateIncomeSource = "N/A"
                            ' IncomeTaxNumber, Risk and RelevantLegalName are fixed at "N/A" for a
                            ' new joint applicant instead of reading the principal's controls.
                            dr.IncomeTaxNumber = "N/A"
                            dr.LastKeyInDate = UtilityService.g_dtSysNow
                            dr.LastKeyInBy = SecurityManager.CurrentUser.U_ID
                            dr.Risk = "N/A"
                            dr.RelevantLegalName = "N/A"
                            dr.BirthTown = "N/A"
                            ' BirthCountry gets "N" rather than "N/A". EmployerCountry further
                            ' down does the same.
                            dr.BirthCountry = "N"
                            dr.EmployerName = "N/A"
                            dr.EmployerNatureOfBusiness = "N/A"
                            dr.EmployerBusinessDetails = "N/A"
                            dr.EmployerBusinessAddress = "N/A"
                            dr.EmployerPostcode = "N/A"
                            dr.EmployerCountry = "N"
                            dr.EmployerState = "N/A"
                            dr.EmployerCity = "N/A"
                            dr.EmployerDesignation = "N/A"
                            dr.EmployerYearEmployed = "N/A"
                            dr.EmployerContact = "N/A"
                            dr.EmployerFax = "N/A"
                            dr.TaxDeclare = IIf(IsNothing(CmbTaxDeclareJointApplicant.EditValue), "", CmbTaxDeclareJointApplicant.EditValue)
                            dr.EstimatedNetWorth = "N/A"
                            dr.AuthorizationToSign = confirmName
                            ' RelatedName is "N/A" on joint insert, while RelatedRelationship
                            ' below still reads TxtJointApplicantRelation.
                            dr.RelatedName = "N/A"
                            dr.RelatedRelationship = IIf(IsNothing(TxtJointApplicantRelation.EditValue), "", TxtJointApplicantRelation.EditValue)
                            ' Rank 2 marks the joint applicant, against the principal's 1.
                            dr.Rank = CInt("2")
                            dr.ContactPerson1 = "N/A"
                            dr.ContactPerson2 = "N/A"
                            dr.DesignationCP1 = "N/A"
                            dr.DesignationCP2 = "N/A"
                            dr.CorporateTel = "N/A"
                            dr.CorporateEmail = "N/A"
                            ' The second identifier and its maturity date come from the
                            ' principal's controls, so a new joint record starts with the
                            ' principal's second identifier. The joint update does not set these
                            ' columns.
                            dr.SecondIdentifierID = IIf(IsNothing(TxtSecondIdentifierID.EditValue), "", Trim(TxtSecondIdentifierID.EditValue))
                            dr.SecondIdentifierMaturityDT = IIf(IsNothing(dtpSecondIdentifierMaturityDT.EditValue), "1-1-1900", dtpSecondIdentifierMaturityDT.EditValue)
                            If CmbClientStatus.SelectedIndex = 0 Then
                                dr.ClientStatus = "A"
                            Else
                                dr.ClientStatus = "I"
                            End If
                            If CmbAutoEmail.SelectedIndex = 0 Then
                                dr.AutoEmail = 0
                            Else
                                dr.AutoEmail = 1
                            End If
                            If CmbEPFIslamic.SelectedIndex = 0 Then
                                dr.EPFIslamic = False
                            Else
                                dr.EPFIslamic = True
                            End If
                            If CmbRelatedOrNot.SelectedIndex = 0 Then
                                dr.RelatedOrNot = False
                            Else
                                dr.RelatedOrNot = True
                            End If
                            dr.EPFIslamicEffectiveDate = IIf(IsNothing(dtpEPFIslamicEffectiveDate.EditValue), "1-1-1900", dtpEPFIslamicEffectiveDate.EditValue)
                            dr.qCompanyID = IIf(IsNothing(CmbCompanyID.EditValue), "", CmbCompanyID.EditValue)
                            dr.TContactPerson = IIf(IsNothing(TxtTContactPerson.EditValue), "", Trim(TxtTContactPerson.EditValue))
                            dr.TDesignation = IIf(IsNothing(TxtTDesignation.EditValue), "", Trim(TxtTDesignation.EditValue))
                            dr.TICNumber = IIf(IsNothing(TxtTICNumber.EditValue), "", Trim(TxtTICNumber.EditValue))
                            dr.TTel = IIf(IsNothing(TxtTTel.EditValue), "", Trim(TxtTTel.EditValue))
                            dr.TMobile = IIf(IsNothing(TxtTMobile.EditValue), "", Trim(TxtTMobile.EditValue))
                            dr.TEmail = IIf(IsNothing(TxtTEmail.EditValue), "", Trim(TxtTEmail.EditValue))
                            dr.TSecContactPerson = IIf(IsNothing(TxtTSecContactPerson.EditValue), "", Trim(TxtTSecContactPerson.EditValue))
                            dr.TSecDesignation = IIf(IsNothing(TxtTSecDesignation.EditValue), "", Trim(TxtTSecDesignation.EditValue))
                            dr.TSecICNumber = IIf(IsNothing(TxtTSecICNumber.EditValue), "", Trim(TxtTSecICNumber.EditValue))
                            dr.TSecTel = IIf(IsNothing(TxtTSecTel.EditValue), "", Trim(TxtTSecTel.EditValue))
                            dr.TSecMobile = IIf(IsNothing(TxtTSecMobile.EditValue), "", Trim(TxtTSecMobile.EditValue))
                            dr.TSecEmail = IIf(IsNothing(TxtTSecEmail.EditValue), "", Trim(TxtTSecEmail.EditValue))
                            ' A new joint applicant starts with CoolingCount 0. The joint update
                            ' never sets this field, so the stored count is kept.
                            dr.CoolingCount = 0
                            dr.DomesticBorrow = IIf(IsNothing(txtDomesticBorrow.EditValue), "", Trim(txtDomesticBorrow.EditValue))
                            dr.SourceOfFund = IIf(IsNothing(txtSourceOfFund.EditValue), "", Trim(txtSourceOfFund.EditValue))
                            dr.AuthorizedCapital = IIf(IsNothing(txtAuthorizedCapital.EditValue), "", Trim(txtAuthorizedCapital.EditValue))
                            dr.PaidUpCapital = IIf(IsNothing(txtPaidUpCapital.EditValue), "", Trim(txtPaidUpCapital.EditValue))
                            dr.MResidenceType = IIf(IsNothing(TxtMResidenceType.EditValue), "", Trim(TxtMResidenceType.EditValue))
                            dr.NoOfDependent = IIf(IsNothing(TxtNoOfDependent.EditValue), "", Trim(TxtNoOfDependent.EditValue))
                            dr.EducationLevel = IIf(IsNothing(TxtEducationLevel.EditValue), "", Trim(TxtEducationLevel.EditValue))

                            If RadioGroup3.SelectedIndex = 0 Then
                                dr.IsVulnerable = True
                            Else
                                dr.IsVulnerable = False
                            End If
                            dr.ClientTier = IIf(IsNothing(CmbIndClientTier.EditValue), "", Trim(CmbIndClientTier.EditValue))

                            DTSaveJointApplicant.Rows.Add(dr)

                            SDFTranService.UpdateAmlaPrincipal(DTSaveJointApplicant)
                        End If
                        ' Joint addresses follow the same rule as the principal's: they are kept
                        ' in step only when the form was opened for a fund or a principal.
                        If m_Code <> "" Or m_PrincipalCode <> "" Then

                            ' This test is written the other way round from the principal's
                            ' (m_Code = "" first), but it picks the same call for each case: "%%"
                            ' without a fund, the combo value with one.
                            If m_Code = "" Then
                                DTAddressJointApplicant = SDFTranService.GetAddressByFundCodeAndPrincipal("%%", TxtJointApplicantPrincipal.EditValue)
                            Else
                                DTAddressJointApplicant = SDFTranService.GetAddressByFundCodeAndPrincipal(CmbFundCode.EditValue, TxtJointApplicantPrincipal.EditValue)
                            End If

                            If DTAddressJointApplicant.Rows.Count > 0 Then

                                For i = 0 To DTAddressJointApplicant.Rows.Count - 1

                                    ' A Nothing fund combo keeps each row's qFundCode. A Nothing
                                    ' joint principal, however, writes "" into Principal, whereas
                                    ' the principal's loop keeps the stored value.
                                    DTAddressJointApplicant(i).qFundCode = IIf(IsNothing(CmbFundCode.EditValue), DTAddressJointApplicant(i).qFundCode, CmbFundCode.EditValue)
                                    DTAddressJointApplicant(i).Principal = IIf(IsNothing(TxtJointApplicantPrincipal.EditValue), "", TxtJointApplicantPrincipal.EditValue)
                                    DTAddressJointApplicant(i).ContactPerson = IIf(IsNothing(TxtJointApplicantFirstname.EditValue), "", TxtJointApplicantFirstname.EditValue)
                                    DTAddressJointApplicant(i).Address = IIf(IsNothing(TxtJointApplicantAddress.EditValue), "", TxtJointApplicantAddress.EditValue)
                                    DTAddressJointApplicant(i).PostCode = IIf(IsNothing(TxtJointApplicantPostcode.EditValue), "", Trim(TxtJointApplicantPostcode.EditValue))
                                    DTAddressJointApplicant(i).Country = IIf(IsNothing(CmbJointApplicantCountry.EditValue), "", CmbJointApplicantCountry.EditValue)
                                    DTAddressJointApplicant(i).State = IIf(IsNothing(CmbJointApplicantState.EditValue), "", CmbJointApplicantState.EditValue)
                                    DTAddressJointApplicant(i).City = IIf(IsNothing(CmbJointApplicantCity.EditValue), "", CmbJointApplicantCity.EditValue)
                                    DTAddressJointApplicant(i).MailingAddress = IIf(IsNothing(TxtJointApplicantMailAddress.EditValue), "", TxtJointApplicantMailAddress.EditValue)
                                    DTAddressJointApplicant(i).MailingPostCode = IIf(IsNothing(TxtJointApplicantMailPostcode.EditValue), "", Trim(TxtJointApplicantMailPostcode.EditValue))
                                    DTAddressJointApplicant(i).MailingCountry = IIf(IsNothing(CmbJointApplicantMailCountry.EditValue), "", CmbJointApplicantMailCountry.EditValue)
                                    DTAddressJointApplicant(i).MailingCity = IIf(IsNothing(CmbJointApplicantMailCity.EditValue), "", CmbJointApplicantMailCity.EditValue)
                                    DTAddressJointApplicant(i).MailingState = IIf(IsNothing(CmbJointApplicantMailState.EditValue), "", CmbJointApplicantMailState.EditValue)
                                    DTAddressJointApplicant(i).Email = IIf(IsNothing(TxtJointApplicantEmail.EditValue), "", TxtJointApplicantEmail.EditValue)
                                    ' Unlike the principal's address update, the joint update
                                    ' resets Website to "N/A" and clears Fax, KWSPCode and the
                                    ' Hidden fields on every save.
                                    DTAddressJointApplicant(i).Website = "N/A"
                                    DTAddressJointApplicant(i).Tel = IIf(IsNothing(TxtJointApplicantContact.EditValue), "", TxtJointApplicantContact.EditValue)
                                    DTAddressJointApplicant(i).Fax = ""
                                    DTAddressJointApplicant(i).IC = IIf(IsNothing(TxtJointApplicantICPassport.EditValue), "", TxtJointApplicantICPassport.EditValue)
                                    DTAddressJointApplicant(i).KWSPCode = ""
                                    DTAddressJointApplicant(i).HiddenName1 = ""
                                    DTAddressJointApplicant(i).HiddenName2 = ""
                                    DTAddressJointApplicant(i).HiddenAdd1 = ""
                                    DTAddressJointApplicant(i).HiddenAdd2 = ""
                                    DTAddressJointApplicant(i).HiddenAdd3 = ""
                                    SDFTranService.UpdateAddress(DTAddressJointApplicant)

                                Next
                            Else
                                ' As for the principal, no joint address row is created while the
                                ' fund code is empty.
                                If CmbFundCode.EditValue <> "" Then

                                    Dim dr As dsSDFTran.aaAAAAddressSdfRow
                                    dr = DTAddressJointApplicant.NewaaAAAAddressSdfRow
                                    dr.qFundCode = IIf(IsNothing(CmbFundCode.EditValue), "", CmbFundCode.EditValue)
                                    dr.Principal = IIf(IsNothing(TxtJointApplicantPrincipal.EditValue), "", TxtJointApplicantPrincipal.EditValue)
                                    dr.ContactPerson = IIf(IsNothing(TxtJointApplicantFirstname.EditValue), "", TxtJointApplicantFirstname.EditValue)
                                    dr.Address = IIf(IsNothing(TxtJointApplicantAddress.EditValue), "", TxtJointApplicantAddress.EditValue)
                                    dr.PostCode = IIf(IsNothing(TxtJointApplicantPostcode.EditValue), "", Trim(TxtJointApplicantPostcode.EditValue))
                                    dr.Country = IIf(IsNothing(CmbJointApplicantCountry.EditValue), "", CmbJointApplicantCountry.EditValue)
                                    dr.State = IIf(IsNothing(CmbJointApplicantState.EditValue), "", CmbJointApplicantState.EditValue)
                                    dr.City = IIf(IsNothing(CmbJointApplicantCity.EditValue), "", CmbJointApplicantCity.EditValue)
                                    dr.MailingAddress = IIf(IsNothing(TxtJointApplicantMailAddress.EditValue), "", TxtJointApplicantMailAddress.EditValue)
                                    dr.MailingPostCode = IIf(IsNothing(TxtJointApplicantMailPostcode.EditValue), "", Trim(TxtJointApplicantMailPostcode.EditValue))
                                    dr.MailingCountry = IIf(IsNothing(CmbJointApplicantMailCountry.EditValue), "", CmbJointApplicantMailCountry.EditValue)
                                    dr.MailingState = IIf(IsNothing(CmbJointApplicantMailState.EditValue), "", CmbJointApplicantMailState.EditValue)
                                    dr.MailingCity = IIf(IsNothing(CmbJointApplicantMailCity.EditValue), "", CmbJointApplicantMailCity.EditValue)
                                    dr.Email = IIf(IsNothing(TxtJointApplicantEmail.EditValue), "", TxtJointApplicantEmail.EditValue)
                                    ' New joint address rows get Website "", while the update loop
                                    ' above writes "N/A" into existing ones.
                                    dr.Website = ""
                                    dr.Tel = IIf(IsNothing(TxtJointApplicantContact.EditValue), "", TxtJointApplicantContact.EditValue)
                                    dr.Fax = ""
                                    dr.IC = IIf(IsNothing(TxtJointApplicantICPassport.EditValue), "", TxtJointApplicantICPassport.EditValue)
                                    dr.KWSPCode = ""
                                    dr.HiddenName1 = ""
                                    dr.HiddenName2 = ""
                                    dr.HiddenAdd1 = ""
                                    dr.HiddenAdd2 = ""
                                    dr.HiddenAdd3 = ""
                                    DTAddressJointApplicant.Rows.Add(dr)
                                    SDFTranService.UpdateAddress(DTAddressJointApplicant)
                                End If
                            End If
                        End If
                    End If

                End If

                ' Index 0 saves "Discretionary" and index 1 "Non-Discretionary" as the fund's
                ' InvestmentMandate.
                If RadioGroup2.SelectedIndex = 0 Then
                    confirm = "Discretionary"
                ElseIf RadioGroup2.SelectedIndex = 1 Then
                    confirm = "Non-Discretionary"
                End If

                ' The investment criteria, joint tax and tagging steps need a fund, so they run
                ' only when the form was opened with m_Code. Only the first criteria row returned
                ' for the fund is edited.
                If m_Code <> "" Then
                    ' The criteria lookup is keyed on CmbFundCode.EditValue, while the tagging
                    ' rows further down are keyed on m_Code itself.
                    DTSaveInvestment = SDFTranService.GetAmlaInvestmentCriteriaByFundCode(CmbFundCode.EditValue)
                    If DTSaveInvestment.Rows.Count > 0 Then
                        ' qFundCode is rewritten from the combo even on update. It becomes "" when
                        ' the combo is Nothing.
                        DTSaveInvestment(0).qFundCode = IIf(IsNothing(CmbFundCode.EditValue), "", CmbFundCode.EditValue)
                        DTSaveInvestment(0).InvestmentMandate = confirm
                        ' A blank box stores 0.00. Any other text is converted to the column type
                        ' at run time using the current culture. Text that is not a number throws,
                        ' which jumps to the Catch below and skips the criteria, tax and tagging
                        ' steps that follow.
                        If TxtInitialInvesmentAmt.Text = "" Then
                            DTSaveInvestment(0).InvestmentAmount = 0.00
                        Else
                            DTSaveInvestment(0).InvestmentAmount = TxtInitialInvesmentAmt.Text
                        End If
                        ' Each asset-class box is stored as 1 when checked and 0 otherwise.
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
                        ' The Others text is kept only while its box is checked. Unchecked stores
                        ' "N/A", and any text typed in the box is not saved.
                        If ChkOthers.Checked = True Then
                            ' The Others text is stored as typed, with no trim.
                            DTSaveInvestment(0).OthersInvestment = IIf(TxtOthersInvestment.Text Is Nothing, "", TxtOthersInvestment.Text)
                        Else
                            DTSaveInvestment(0).OthersInvestment = "N/A"
                        End If
                        ' The criteria are sent without a confirmation message, on update and on
                        ' insert alike.
                        SDFTranService.UpdateAmlaInvestmentCriteria(DTSaveInvestment)
                    Else
                        'ADD
                        Dim dr As dsSDFTran.aaAAAAmlaInvestmentCriteriaSdfRow
                        ' A criteria row is created only when the fund has none yet, using the
                        ' same mapping as the update branch.
                        dr = DTSaveInvestment.NewaaAAAAmlaInvestmentCriteriaSdfRow
                        ' The new criteria row takes its fund from CmbFundCode.EditValue, the same
                        ' value the lookup above used.
                        dr.qFundCode = IIf(IsNothing(CmbFundCode.EditValue), "", CmbFundCode.EditValue)
                        ' The mandate comes from confirm, which was set from RadioGroup2 just
                        ' before the fund test.
                        dr.InvestmentMandate = confirm
                        If TxtInitialInvesmentAmt.Text = "" Then
                            dr.InvestmentAmount = 0.00
                        Else
                            dr.InvestmentAmount = TxtInitialInvesmentAmt.Text
                        End If
                        If ChkCash.Checked = True Then
                            dr.CashInvestment = 1
                        Else
                            dr.CashInvestment = 0
                        End If
                        If ChkBond.Checked = True Then
                            dr.BondInvestment = 1
                        Else
                            dr.BondInvestment = 0
                        End If
                        If ChkStock.Checked = True Then
                            dr.StockInvestment = 1
                        Else
                            dr.StockInvestment = 0
                        End If
                        If ChkUnitTrust.Checked = True Then
                            dr.UnitTrustInvestment = 1
                        Else
                            dr.UnitTrustInvestment = 0
                        End If
                        If ChkForeignSec.Checked = True Then
                            dr.ForeignSecInvestment = 1
                        Else
                            dr.ForeignSecInvestment = 0
                        End If
                        If ChkEthicalFund.Checked = True Then
                            dr.EthicalFundInvestment = 1
                        Else
                            dr.EthicalFundInvestment = 0
                        End If
                        If ChkSyariahStock.Checked = True Then
                            dr.SyariahStockInvestment = 1
                        Else
                            dr.SyariahStockInvestment = 0
                        End If
                        If ChkIPO.Checked = True Then
                            dr.IPOInvestment = 1
                        Else
                            dr.IPOInvestment = 0
                        End If
                        If ChkOthers.Checked = True Then
                            dr.OthersInvestment = IIf(TxtOthersInvestment.Text Is Nothing, "", TxtOthersInvestment.Text)
                        Else
                            dr.OthersInvestment = "N/A"
                        End If
                        ' The lookup returned no rows, so after Rows.Add the table holds just this
                        ' new criteria row.
                        DTSaveInvestment.Rows.Add(dr)
                        SDFTranService.UpdateAmlaInvestmentCriteria(DTSaveInvestment)
                    End If

                    ' DTJointTax is saved only here, inside the fund branch and while GridControl3
                    ' is enabled. Without m_Code it is never written.
                    If GridControl3.Enabled = True Then
                        ' This is the same UpdateAmlaTaxPayer call used for DTIndividualTax
                        ' earlier, here given the joint grid's table.
                        SDFTranService.UpdateAmlaTaxPayer(DTJointTax)
                    End If

                    'Save tagging
                    DTTagging = SDFTranService.GetAmlaPrincipalByFundCodeAndPrincipal(m_Code, TxtPrincipal.EditValue)
                    ' Tagging works from the principal rows saved under m_Code. When none are
                    ' found, a single tagging row is created for the typed principal.
                    If DTTagging.Rows.Count > 0 Then
                        ' The loop runs once for each principal row found under m_Code and the
                        ' typed principal.
                        For i = 0 To DTTagging.Rows.Count - 1
                            ' The existence check on fund, principal and control person decides
                            ' between updating the tagging and adding a new row. Saving again
                            ' therefore updates the row instead of adding a second one for the
                            ' same control person.
                            DTCheckTagging = SDFTranService.GetAmlaTaggingByFundCodeAndPrincipalAndControlPerson(CmbFundCode.EditValue, DTTagging(0).Principal, TxtTagControlPerson.Text)
                            ' A match leads to UpdateAmlaTaggingByFundNPrincipalNControlPerson,
                            ' which takes its key and new values as separate arguments instead of
                            ' a table.
                            If DTCheckTagging.Rows.Count > 0 Then
                                ' Unlike the insert branch, these arguments get no "" or 0
                                ' fallback, so an unset rank or beneficial flag is passed as
                                ' Nothing.
                                SDFTranService.UpdateAmlaTaggingByFundNPrincipalNControlPerson(m_Code, DTTagging(i).Principal, TxtTagControlPerson.Text, CmbTagRank.EditValue, CmbBeneficialFlag.EditValue, TxtRelationship.Text)
                            Else
                                Dim dr As dsSDFTran.aaAAAAmlaTaggingSdfRow
                                ' New tagging rows go into DTAmlaTagging, which keeps any rows
                                ' added earlier in the loop. The whole table is passed to
                                ' UpdateAmlaTagging each time.
                                dr = DTAmlaTagging.NewaaAAAAmlaTaggingSdfRow
                                ' qFundCode is m_Code itself, not the fund combo's value.
                                dr.qFundCode = m_Code
                                dr.Principal = DTTagging(i).Principal
                                dr.ControlPerson = IIf(TxtTagControlPerson.Text Is Nothing, "", TxtTagControlPerson.Text)
                                dr.Rank = IIf(IsNothing(CmbTagRank.EditValue), "", CmbTagRank.EditValue)
                                ' An unset beneficial flag is stored as 0, and an unset rank as
                                ' "".
                                dr.BeneficialFlag = IIf(IsNothing(CmbBeneficialFlag.EditValue), 0, CmbBeneficialFlag.EditValue)
                                dr.Relationship = IIf(IsNothing(TxtRelationship.EditValue), "", TxtRelationship.Text)
                                DTAmlaTagging.Rows.Add(dr)
                                SDFTranService.UpdateAmlaTagging(DTAmlaTagging)
                            End If
                        Next
                    Else
                        Dim dr As dsSDFTran.aaAAAAmlaTaggingSdfRow
                        dr = DTAmlaTagging.NewaaAAAAmlaTaggingSdfRow
                        dr.qFundCode = m_Code
                        dr.Principal = IIf(TxtPrincipal.Text Is Nothing, "", TxtPrincipal.Text)
                        dr.ControlPerson = IIf(TxtTagControlPerson.Text Is Nothing, "", TxtTagControlPerson.Text)
                        dr.Rank = IIf(IsNothing(CmbTagRank.EditValue), "", CmbTagRank.EditValue)
                        dr.BeneficialFlag = IIf(IsNothing(CmbBeneficialFlag.EditValue), 0, CmbBeneficialFlag.EditValue)
                        ' Here Relationship tests Text for Nothing, while the loop branch tests
                        ' EditValue. Both store Text.
                        dr.Relationship = IIf(TxtRelationship.Text Is Nothing, "", TxtRelationship.Text)
                        DTAmlaTagging.Rows.Add(dr)
                        ' This is the last service call of the fund branch. Me.Close follows once
                        ' it returns.
                        SDFTranService.UpdateAmlaTagging(DTAmlaTagging)
                    End If

                End If

                ' The form closes whenever validation passed. When validation fails, the form
                ' stays open with the entered values.
                Me.Close()

            End If

            ' This line is reached whenever no exception escapes, so the result is True even when
            ' dvpAmla.Validate failed and nothing was saved. Only an exception that the policy
            ' below swallows leaves the False set at the top.
            SaveIndividual = True
        Catch ex As Exception
            ' ExceptionPolicy decides whether the exception is rethrown. When it is not, the
            ' function returns False, and any service calls already made before the failure are
            ' not reversed.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Function
#End Region

End Class
