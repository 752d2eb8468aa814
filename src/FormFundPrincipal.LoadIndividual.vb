' Fills the individual-principal part of the fund principal form from the SDF transaction service,
' either for a fund (m_Code) or for one principal (m_PrincipalCode), and does nothing when both
' are empty. Principal rows are fetched into DTIndividual; in fund mode their Rank is first
' overwritten from the fund's tagging rows. Each row's rank and PrincipalType then send it to
' either the principal-applicant controls or the joint-applicant controls. Address and other-info
' fields come from the first row, the joint-applicant switches reflect the last row, and the
' signing mode reflects the last row that filled any fields. In fund mode it then reads the
' tagging for the principal code just shown and the fund's investment criteria.
Imports System.ComponentModel
Imports CrystalDecisions.Shared
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraSpreadsheet.Model
Imports Newtonsoft.Json
Imports FendarenCommonLib.Business.FundService_eConstant
Imports ObreRo.FundPrincipalBank
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_SDFTran

Partial Public Class FormFundPrincipal
    Inherits XtraForm


    ''' <summary>
    ''' Reads m_Code, m_PrincipalCode and m_EditMode, which must be set before the call. It leaves
    ''' the fetched tables in DTIndividual, DTIndividualTax, DTJointTax, DTAmlaTagging and
    ''' DTInvestmentCriteria. Controls are written but not cleared first, so a control that no row
    ''' reaches keeps whatever it held before.
    ''' </summary>
    Private Sub LoadIndividual()
        Try
            ' m_Code takes priority: when both codes are set, the fund path is used for the fetch.
            ' m_PrincipalCode still switches on the tax-grid loading further down.
            If (m_Code <> "" Or m_PrincipalCode <> "") Then
                ' ModeID is recomputed for every row and written to RadioGrpMode inside the rank
                ' branches, so the mode shown belongs to the last row that reached either branch.
                Dim ModeID As Integer
                If m_Code <> "" Then
                    ' In fund mode the principal rows are reranked from the fund's tagging table
                    ' before any control is filled, because the rank decides below whether a row
                    ' is the principal or the joint applicant.
                    DTIndividual = FendarenServices.SDFTranService.GetAmlaPrincipalByFundCode(m_Code)
                    Dim DtTagging = FendarenServices.SDFTranService.GetAmlaTaggingByFundCode(m_Code)
                    For Each dsAMLAPrincipal As dsSDFTran.aaAAAAmlaPrincipalSdfRow In DTIndividual
                        ' A principal without any tagging row keeps the rank the service returned.
                        ' If several tagging rows share one principal, the first in DtTagging
                        ' supplies the rank; for example, tagging ranks 2 then 1 for principal P
                        ' give P rank 2.
                        If DtTagging.Any(Function(f) f.qPrincipals = dsAMLAPrincipal.Principal) Then
                            dsAMLAPrincipal.Rank = DtTagging.Where(Function(f) f.qPrincipals = dsAMLAPrincipal.Principal).FirstOrDefault.Rank
                        End If
                    Next
                Else
                    ' Principal mode uses ranks as returned, with no tagging override, and later
                    ' treats any rank above 1 as the principal applicant as well.
                    DTIndividual = FendarenServices.SDFTranService.GetAmlaPrincipalByPrincipal(m_PrincipalCode)
                End If

                ' An empty result leaves every individual control untouched, but the fund-mode
                ' tagging and investment lookups below still run.
                If DTIndividual.Rows.Count > 0 Then
                    For i = 0 To DTIndividual.Rows.Count - 1
                        ' The signing rule is matched as exact text: the two known phrases give
                        ' indexes 0 and 1, and anything else, including an empty value or
                        ' different casing, gives 2.
                        If DTIndividual.Item(i).AuthorizationToSign.ToString = "Principal Applicant To Sign" Then
                            ModeID = 0
                        ElseIf DTIndividual.Item(i).AuthorizationToSign.ToString = "Either One To Sign" Then
                            ModeID = 1
                        Else
                            ModeID = 2
                        End If

                        ' These switches are rewritten for every row, so after the loop they
                        ' reflect only the last row. A single-row result leaves the
                        ' joint-applicant group disabled, while two rows whose second has a
                        ' principal code leave it checked and enabled.
                        If i = 0 Then
                            CheckEditJointApplicant.Checked = False
                            GroupControlJointApplicant.Enabled = False
                            GroupControlJointApplicantTax.Enabled = False
                        ElseIf i <> 0 And DTIndividual.Item(i).Principal.ToString = Nothing Then
                            CheckEditJointApplicant.Checked = False
                            GroupControlJointApplicant.Enabled = False
                            GroupControlJointApplicantTax.Enabled = False
                        ElseIf i <> 0 And DTIndividual.Item(i).Principal.ToString <> Nothing Then
                            CheckEditJointApplicant.Checked = True
                            GroupControlJointApplicant.Enabled = True
                            GroupControlJointApplicantTax.Enabled = True
                        End If

                        ' A row is the principal applicant when its rank is exactly 1, or, in
                        ' principal mode only, when it is above 1. Example: in fund mode rank 2
                        ' goes to the joint-applicant branch, while in principal mode the same
                        ' rank 2 fills the principal fields. Rank text that CDbl cannot parse
                        ' raises an exception that ends the load through the handler at the
                        ' bottom.
                        If CDbl(DTIndividual.Item(i).Rank.ToString) = 1 OrElse
                           (DTIndividual.Item(i).Rank > 1 AndAlso m_Code = "") Then  'principal applicant
                            ' In fund mode the stored code is shown as it is. In principal mode a
                            ' Duplicate edit shows what RunningCode returns for the stored code
                            ' and makes CheckIndivPrincipal visible; any other mode shows the
                            ' stored code and hides the check box.
                            If m_Code <> "" Then
                                TxtPrincipal.EditValue = DTIndividual.Item(i).Principal.ToString
                            Else
                                If m_EditMode = "Duplicate" Then
                                    CheckIndivPrincipal.Visible = True
                                    TxtPrincipal.EditValue = RunningCode(DTIndividual.Item(i).Principal.ToString)
                                Else
                                    CheckIndivPrincipal.Visible = False
                                    TxtPrincipal.EditValue = DTIndividual.Item(i).Principal.ToString
                                End If

                            End If
                            ' The principal code box ends read-only on every path, whichever value
                            ' was put in it.
                            TxtPrincipal.Enabled = False

                            CmbSalutation.EditValue = DTIndividual.Item(i).Salutation.ToString
                            TxtSurname.EditValue = DTIndividual.Item(i).Surname.ToString
                            TxtFirstname.EditValue = DTIndividual.Item(i).Firstname.ToString
                            TxtOthername.EditValue = DTIndividual.Item(i).Othername.ToString
                            CmbGender.EditValue = DTIndividual.Item(i).Gender.ToString

                            ' The fixed-list fields below follow one rule. A stored value found in
                            ' the list goes into the combo, and the free-text box is disabled and
                            ' greyed. Any other value puts "Others" in the combo and the raw text
                            ' in the free-text box; for example, a stored "Widowed" shows Others
                            ' with Widowed beside it, and an empty value also lands in Others with
                            ' an empty box. The Others path does not change the box's enabled
                            ' state or colour.
                            If DTIndividual.Item(i).MaritalStatus.ToString = "Single" Or DTIndividual.Item(i).MaritalStatus.ToString = "Married" Then
                                CmbMaritalStatus.EditValue = DTIndividual.Item(i).MaritalStatus.ToString
                                TxtOtherMaritalStatus.Enabled = False
                                TxtOtherMaritalStatus.BackColor = Color.LightGray
                            Else
                                CmbMaritalStatus.EditValue = "Others"
                                TxtOtherMaritalStatus.EditValue = DTIndividual.Item(i).MaritalStatus.ToString

                            End If
                            ' Date fields receive the row values directly, without ToString, so
                            ' the editor gets the typed value rather than its text.
                            dtDOB.EditValue = DTIndividual.Item(i).DateOfBirth
                            TxtICPassport.EditValue = DTIndividual.Item(i).ICNumber.ToString

                            ' Same fixed-list rule as marital status, with the three listed races
                            ' as the known values.
                            If DTIndividual.Item(i).Race.ToString = "Malay" Or DTIndividual.Item(i).Race.ToString = "Chinese" Or DTIndividual.Item(i).Race.ToString = "Indian" Then
                                CmbRace.EditValue = DTIndividual.Item(i).Race.ToString
                                TxtOtherRace.Enabled = False
                                TxtOtherRace.BackColor = Color.LightGray
                            Else
                                CmbRace.EditValue = "Others"
                                TxtOtherRace.EditValue = DTIndividual.Item(i).Race.ToString

                            End If


                            ' Nationality is checked against the lookup's own data source rather
                            ' than a fixed list. A key with a matching data-source row is selected
                            ' directly; otherwise Others is selected and the stored value goes to
                            ' the second nationality lookup.
                            If CMBNationality.Properties.GetDataSourceRowByKeyValue(DTIndividual.Item(i).Nationality.ToString) IsNot Nothing Then
                                CMBNationality.SetMyValue(DTIndividual.Item(i).Nationality.ToString)
                            Else
                                CMBNationality.SetMyValue("Others")
                                CmbOtherNationality.SetMyValue(DTIndividual.Item(i).Nationality.ToString)
                            End If

                            CmbBirthCountry.SetMyValue(DTIndividual.Item(i).BirthCountry.ToString)
                            CmbBirthTown.SetMyValue(DTIndividual.Item(i).BirthTown.ToString)
                            CmbReligion.EditValue = DTIndividual.Item(i).Religion.ToString

                            ' Occupations outside these ten exact strings, including differently
                            ' spelt or cased ones, fall into Others.
                            If DTIndividual.Item(i).Occupation.ToString = "Student" Or DTIndividual.Item(i).Occupation.ToString = "Clerical" Or
                               DTIndividual.Item(i).Occupation.ToString = "Executive" Or DTIndividual.Item(i).Occupation.ToString = "Managerial" Or
                               DTIndividual.Item(i).Occupation.ToString = "Sr Management" Or DTIndividual.Item(i).Occupation.ToString = "Director" Or
                               DTIndividual.Item(i).Occupation.ToString = "Businessman" Or DTIndividual.Item(i).Occupation.ToString = "Housewife" Or
                               DTIndividual.Item(i).Occupation.ToString = "Pensioner" Or DTIndividual.Item(i).Occupation.ToString = "Professional(Dr/Lawyers/Engineer)" Then
                                CmbOccupation.EditValue = DTIndividual.Item(i).Occupation.ToString
                                TxtOtherOccupation.Enabled = False
                                TxtOtherOccupation.BackColor = Color.LightGray
                            Else
                                CmbOccupation.EditValue = "Others"
                                TxtOtherOccupation.EditValue = DTIndividual.Item(i).Occupation.ToString

                            End If

                            ' Only these five exact values count as a listed source of income; the
                            ' joint-applicant branch uses the same five.
                            If DTIndividual.Item(i).SourceOfIncome.ToString = "Business" Or
                               DTIndividual.Item(i).SourceOfIncome.ToString = "Investment" Or
                               DTIndividual.Item(i).SourceOfIncome.ToString = "Employment" Or
                               DTIndividual.Item(i).SourceOfIncome.ToString = "Savings" Or
                               DTIndividual.Item(i).SourceOfIncome.ToString = "Inheritance" Then
                                cmbSourceIncome.EditValue = DTIndividual.Item(i).SourceOfIncome.ToString
                                TxtOtherSourceOfIncome.Enabled = False
                                TxtOtherSourceOfIncome.BackColor = Color.LightGray
                            Else
                                cmbSourceIncome.EditValue = "Others"
                                TxtOtherSourceOfIncome.EditValue = DTIndividual.Item(i).SourceOfIncome.ToString

                            End If

                            CmbAnnualIncome.EditValue = DTIndividual.Item(i).AnnualIncome.ToString
                            TxtTel.EditValue = DTIndividual.Item(i).Tel.ToString
                            TxtMobile.EditValue = DTIndividual.Item(i).Mobile.ToString
                            TxtIncomeTaxNumber.EditValue = DTIndividual.Item(i).IncomeTaxNumber.ToString
                            CmbRisk.EditValue = DTIndividual.Item(i).Risk.ToString

                            CmbEstimatedNetWorth.EditValue = DTIndividual.Item(i).EstimatedNetWorth.ToString
                            TxtEmail.EditValue = DTIndividual.Item(i).Email.ToString
                            TxtRelatedName.EditValue = DTIndividual.Item(i).RelatedName.ToString
                            TxtSecondIdentifierID.EditValue = DTIndividual.Item(i).SecondIdentifierID.ToString
                            dtpSecondIdentifierMaturityDT.EditValue = DTIndividual.Item(i).SecondIdentifierMaturityDT
                            CmbCompanyID.SetMyValue(DTIndividual.Item(i).qCompanyID.ToString)
                            ' The status text is trimmed before comparing, so "A " still selects
                            ' the first item; every other value, including empty, selects the
                            ' second.
                            If Trim(DTIndividual.Item(i).ClientStatus.ToString) = "A" Then
                                CmbClientStatus.SelectedIndex = 0
                            Else
                                CmbClientStatus.SelectedIndex = 1
                            End If
                            ' These flags are compared by their text form against "False": that
                            ' text selects the first item and anything else selects the second.
                            If Trim(DTIndividual.Item(i).RelatedOrNot.ToString) = "False" Then
                                CmbRelatedOrNot.SelectedIndex = 0
                            Else
                                CmbRelatedOrNot.SelectedIndex = 1
                            End If
                            If Trim(DTIndividual.Item(i).EPFIslamic.ToString) = "False" Then
                                CmbEPFIslamic.SelectedIndex = 0
                            Else
                                CmbEPFIslamic.SelectedIndex = 1
                            End If
                            ' AutoEmail is used directly as the list index, so its stored value
                            ' has to be a valid index into CmbAutoEmail's items.
                            CmbAutoEmail.SelectedIndex = DTIndividual.Item(i).AutoEmail
                            dtpEPFIslamicEffectiveDate.EditValue = DTIndividual.Item(i).EPFIslamicEffectiveDate
                            ceCoolingOffCount.EditValue = DTIndividual.Item(i).CoolingCount
                            txtDomesticBorrow.EditValue = DTIndividual.Item(i).DomesticBorrow.ToString

                            'Individual Relationship Manager
                            TxtTContactPerson.EditValue = DTIndividual.Item(i).TContactPerson.ToString
                            TxtTDesignation.EditValue = DTIndividual.Item(i).TDesignation.ToString
                            TxtTICNumber.EditValue = DTIndividual.Item(i).TICNumber.ToString
                            TxtTTel.EditValue = DTIndividual.Item(i).TTel.ToString
                            TxtTMobile.EditValue = DTIndividual.Item(i).TMobile.ToString
                            TxtTEmail.EditValue = DTIndividual.Item(i).TEmail.ToString
                            TxtTSecContactPerson.EditValue = DTIndividual.Item(i).TSecContactPerson.ToString
                            TxtTSecDesignation.EditValue = DTIndividual.Item(i).TSecDesignation.ToString
                            TxtTSecICNumber.EditValue = DTIndividual.Item(i).TSecICNumber.ToString
                            TxtTSecTel.EditValue = DTIndividual.Item(i).TSecTel.ToString
                            TxtTSecMobile.EditValue = DTIndividual.Item(i).TSecMobile.ToString
                            TxtTSecEmail.EditValue = DTIndividual.Item(i).TSecEmail.ToString


                            'Other info
                            TxtMResidenceType.EditValue = DTIndividual(0).MResidenceType.ToString
                            ' This block and the line above read row 0 rather than the current
                            ' row, so they show the first row's data even when the principal
                            ' applicant is a later row.
                            TxtNoOfDependent.EditValue = DTIndividual(0).NoOfDependent.ToString
                            TxtEducationLevel.EditValue = DTIndividual(0).EducationLevel.ToString
                            CmbIndClientTier.SetMyValue(DTIndividual(0).ClientTier.ToString)
                            ' The radio order is inverted relative to the flag: IsVulnerable 0
                            ' selects index 1, and any non-zero value selects index 0.
                            If DTIndividual.Item(i).IsVulnerable = 0 Then
                                RadioGroup3.SelectedIndex = 1
                            Else
                                RadioGroup3.SelectedIndex = 0
                            End If

                            ' Unlike the other fixed-list fields, the Others path here also
                            ' enables the free-text box and turns it white, so this box's state is
                            ' set on both paths.
                            If DTIndividual.Item(i).RelatedRelationship.ToString = "Spouse" Or DTIndividual.Item(i).RelatedRelationship.ToString = "Parent" Or
                                DTIndividual.Item(i).RelatedRelationship.ToString = "Friend" Then
                                CmbRelatedRelationship.EditValue = DTIndividual.Item(i).RelatedRelationship.ToString
                                TxtOtherRelation.Enabled = False
                                TxtOtherRelation.BackColor = Color.LightGray
                            Else
                                CmbRelatedRelationship.EditValue = "Others"
                                TxtOtherRelation.EditValue = DTIndividual.Item(i).RelatedRelationship.ToString
                                TxtOtherRelation.Enabled = True
                                TxtOtherRelation.BackColor = Color.White
                            End If

                            ' Mailing and residential addresses also come from row 0. The
                            ' joint-applicant branch copies the same row-0 addresses, so both
                            ' applicants show one address set.
                            TxtMailingAddress.EditValue = DTIndividual(0).MailingAddress.ToString
                            TxtMailingPostcode.EditValue = DTIndividual(0).MailingPostCode.ToString
                            CMBMailCountry.SetMyValue(DTIndividual(0).MailingCountry.ToString)
                            CmbMailState.SetMyValue(DTIndividual(0).MailingState.ToString)
                            CmbMailCity.SetMyValue(DTIndividual(0).MailingCity.ToString)
                            ' The KWSP code box is emptied on each principal-applicant row rather
                            ' than filled from the row.
                            TxtKwspCode.EditValue = ""

                            TxtAddress.EditValue = DTIndividual(0).Address.ToString
                            TxtPostcode.EditValue = DTIndividual(0).PostCode.ToString
                            CmbCountry.SetMyValue(DTIndividual(0).Country.ToString)
                            CmbState.SetMyValue(DTIndividual(0).State.ToString)
                            CmbCity.SetMyValue(DTIndividual(0).City.ToString)

                            'Tax Detail
                            CmbTaxDeclare.EditValue = DTIndividual.Item(i).TaxDeclare.ToString

                            TxtEmployerName.EditValue = DTIndividual.Item(i).EmployerName.ToString
                            TxtEmployerNatureOfBusiness.EditValue = DTIndividual.Item(i).EmployerNatureOfBusiness.ToString

                            If DTIndividual.Item(i).EmployerBusinessDetails.ToString = "Public" Or DTIndividual.Item(i).EmployerBusinessDetails.ToString = "Private" Then
                                CmbEmployerBusinessDetails.EditValue = DTIndividual.Item(i).EmployerBusinessDetails.ToString
                                TxtOtherBusinessDetails.Enabled = False
                                TxtOtherBusinessDetails.BackColor = Color.LightGray
                            Else
                                CmbEmployerBusinessDetails.EditValue = "Others"
                                TxtOtherBusinessDetails.EditValue = DTIndividual.Item(i).EmployerBusinessDetails.ToString
                            End If

                            TxtEmployerAddress.EditValue = DTIndividual.Item(i).EmployerBusinessAddress.ToString
                            TxtEmployerPostcode.EditValue = DTIndividual.Item(i).EmployerPostcode.ToString
                            CmbEmployerCountry.SetMyValue(DTIndividual.Item(i).EmployerCountry.ToString)
                            CmbEmployerState.SetMyValue(DTIndividual.Item(i).EmployerState.ToString)
                            CmbEmployerCity.SetMyValue(DTIndividual.Item(i).EmployerCity.ToString)


                            TxtEmployerDesignation.EditValue = DTIndividual.Item(i).EmployerDesignation.ToString
                            TxtEmployerYearEmployed.EditValue = DTIndividual.Item(i).EmployerYearEmployed.ToString
                            TxtEmployerContact.EditValue = DTIndividual.Item(i).EmployerContact.ToString
                            TxtEmployerFax.EditValue = DTIndividual.Item(i).EmployerFax.ToString

                            ' The foreign tax grid is enabled only for the two declarations that
                            ' mention residency with other countries. They are compared as exact
                            ' strings, so any other wording leaves the grid disabled.
                            If DTIndividual.Item(i).TaxDeclare = "Tax resident of Malaysia and have tax residency with other countries" Or
                               DTIndividual.Item(i).TaxDeclare = "Not tax resident of Malaysia and have tax residency with other countries" Then
                                GridControl1.Enabled = True
                            Else
                                GridControl1.Enabled = False
                            End If

                            ' A non-empty related name selects the first option, and an empty or
                            ' null one selects the second.
                            If DTIndividual.Item(i).RelatedName <> "" Then
                                RadioGroup1.SelectedIndex = 0
                            Else
                                RadioGroup1.SelectedIndex = 1
                            End If

                            ' Both branches write this, so a later row overwrites the mode set by
                            ' an earlier one.
                            RadioGrpMode.SelectedIndex = ModeID

                            ' Tax payer rows are fetched only in principal mode; in fund mode the
                            ' individual tax grid is not bound here.
                            If m_PrincipalCode <> "" Then
                                DTIndividualTax = FendarenServices.SDFTranService.GetAmlaTaxPayerByPrincipal(DTIndividual.Item(i).Principal.ToString)
                                ' The grid is bound on both paths. With a non-empty principal code
                                ' it is only fitted and focused; with an empty one,
                                ' LoadDataToGridIndividual is also called.
                                If DTIndividual.Item(i).Principal.ToString <> "" Then
                                    GridControl1.DataSource = DTIndividualTax
                                    GridView1.BestFitColumns()
                                    GridControl1.Focus()
                                Else
                                    GridControl1.DataSource = DTIndividualTax
                                    GridView1.BestFitColumns()
                                    LoadDataToGridIndividual()
                                End If
                            End If
                        ElseIf CDbl(DTIndividual.Item(i).Rank.ToString) > 1 OrElse
                               DTIndividual.Item(i).PrincipalType.Equals("ControlPerson", StringComparison.OrdinalIgnoreCase) Then  'joint applicant
                            ' Rows reach this joint-applicant branch in fund mode when their rank
                            ' is above 1. In either mode they also reach it when the rank is not 1
                            ' and PrincipalType is ControlPerson in any casing. In principal mode
                            ' only the ControlPerson test can send a row here, since ranks above 1
                            ' are taken above. Rows meeting neither test fill no fields but still
                            ' set the switches above.
                            If m_Code <> "" Then
                                TxtJointApplicantPrincipal.EditValue = DTIndividual.Item(i).Principal.ToString
                            Else
                                If m_EditMode = "Duplicate" Then
                                    TxtJointApplicantPrincipal.Enabled = True
                                    TxtJointApplicantPrincipal.EditValue = RunningCode(DTIndividual.Item(i).Principal.ToString)
                                Else
                                    TxtJointApplicantPrincipal.Enabled = False
                                    TxtJointApplicantPrincipal.EditValue = DTIndividual.Item(i).Principal.ToString
                                End If

                            End If

                            ' Whatever the Duplicate branch above set, the joint principal box
                            ' ends disabled on every path.
                            TxtJointApplicantPrincipal.Enabled = False

                            CmbJointApplicantSalutation.EditValue = DTIndividual.Item(i).Salutation.ToString
                            TxtJointApplicantSurname.EditValue = DTIndividual.Item(i).Surname.ToString
                            TxtJointApplicantFirstname.EditValue = DTIndividual.Item(i).Firstname.ToString
                            TxtJointApplicantOthername.EditValue = DTIndividual.Item(i).Othername.ToString

                            TxtJointApplicantICPassport.EditValue = DTIndividual.Item(i).ICNumber.ToString
                            dtJointApplicantDOB.EditValue = DTIndividual.Item(i).DateOfBirth
                            CmbJointApplicantGender.EditValue = DTIndividual.Item(i).Gender.ToString

                            ' The joint applicant's relationship and occupation are copied as raw
                            ' text, without the Others mapping used for the principal applicant.
                            TxtJointApplicantRelation.EditValue = DTIndividual.Item(i).RelatedRelationship.ToString
                            TxtJointApplicantOccupation.EditValue = DTIndividual.Item(i).Occupation.ToString

                            TxtJointApplicantEmail.EditValue = DTIndividual.Item(i).Email.ToString
                            TxtJointApplicantContact.EditValue = DTIndividual.Item(i).Tel.ToString
                            CmbJointApplicantAnnualIncome.EditValue = DTIndividual.Item(i).AnnualIncome.ToString

                            ' Same five-value rule as for the principal applicant, using the joint
                            ' applicant's own Others box.
                            If DTIndividual.Item(i).SourceOfIncome.ToString = "Business" Or
                                DTIndividual.Item(i).SourceOfIncome.ToString = "Investment" Or
                                DTIndividual.Item(i).SourceOfIncome.ToString = "Employment" Or
                                DTIndividual.Item(i).SourceOfIncome.ToString = "Savings" Or
                                DTIndividual.Item(i).SourceOfIncome.ToString = "Inheritance" Then
                                CmbJointApplicantSourceOfIncome.EditValue = DTIndividual.Item(i).SourceOfIncome.ToString
                                TxtOtherJASourceOfIncome.Enabled = False
                                TxtOtherJASourceOfIncome.BackColor = Color.LightGray
                            Else
                                CmbJointApplicantSourceOfIncome.EditValue = "Others"
                                TxtOtherJASourceOfIncome.EditValue = DTIndividual.Item(i).SourceOfIncome.ToString
                            End If


                            TxtJointApplicantMailAddress.EditValue = DTIndividual(0).MailingAddress.ToString
                            TxtJointApplicantMailPostcode.EditValue = DTIndividual(0).MailingPostCode.ToString
                            CmbJointApplicantMailCountry.SetMyValue(DTIndividual(0).MailingCountry.ToString)
                            CmbJointApplicantMailState.SetMyValue(DTIndividual(0).MailingState.ToString)
                            CmbJointApplicantMailCity.SetMyValue(DTIndividual(0).MailingCity.ToString)

                            TxtJointApplicantAddress.EditValue = DTIndividual(0).Address.ToString
                            TxtJointApplicantPostcode.EditValue = DTIndividual(0).PostCode.ToString
                            CmbJointApplicantCountry.SetMyValue(DTIndividual(0).Country.ToString)
                            CmbJointApplicantState.SetMyValue(DTIndividual(0).State.ToString)
                            CmbJointApplicantCity.SetMyValue(DTIndividual(0).City.ToString)

                            'Tax Detail
                            CmbTaxDeclareJointApplicant.EditValue = DTIndividual.Item(i).TaxDeclare.ToString

                            ' Same exact-text test as the principal's tax grid, here driving
                            ' GridControl3.
                            If DTIndividual.Item(i).TaxDeclare = "Tax resident of Malaysia and have tax residency with other countries" Or
                               DTIndividual.Item(i).TaxDeclare = "Not tax resident of Malaysia and have tax residency with other countries" Then
                                GridControl3.Enabled = True
                            Else
                                GridControl3.Enabled = False
                            End If


                            RadioGrpMode.SelectedIndex = ModeID

                            If m_PrincipalCode <> "" Then
                                ' Mirrors the principal tax load: fetched only in principal mode
                                ' and bound on both paths, with LoadDataToGridJoint called only
                                ' when the row's principal code is empty.
                                DTJointTax = FendarenServices.SDFTranService.GetAmlaTaxPayerByPrincipal(DTIndividual.Item(i).Principal.ToString)
                                If DTIndividual.Item(i).Principal.ToString <> "" Then
                                    GridControl3.DataSource = DTJointTax
                                    GridView3.BestFitColumns()
                                    GridControl3.Focus()
                                Else
                                    GridControl3.DataSource = DTJointTax
                                    GridView3.BestFitColumns()
                                    LoadDataToGridJoint()
                                End If
                            End If
                        End If
                    Next

                End If


                ' The tagging lookup uses TxtPrincipal's current text, so it depends on the loop
                ' having shown a rank-1 principal; if no row had rank 1, the box keeps whatever it
                ' held before.
                If m_Code <> "" Then
                    DTAmlaTagging = FendarenServices.SDFTranService.GetAmlaTaggingByFundNPrincipal(m_Code, TxtPrincipal.Text)
                    If DTAmlaTagging.Rows.Count > 0 Then
                        TxtTagControlPerson.Text = DTAmlaTagging.Item(0).ControlPerson
                        TxtRelationship.Text = DTAmlaTagging.Item(0).Relationship
                        ' Only the first tagging row is used. BeneficialFlag and Rank go straight
                        ' in as list indexes, so a rank of 1 selects the second item of
                        ' CmbTagRank.
                        CmbBeneficialFlag.SelectedIndex = DTAmlaTagging.Item(0).BeneficialFlag
                        CmbTagRank.SelectedIndex = DTAmlaTagging.Item(0).Rank
                    End If

                    ' Investment criteria are loaded only in fund mode, and only their first row
                    ' is read.
                    DTInvestmentCriteria = FendarenServices.SDFTranService.GetAmlaInvestmentCriteriaByFundCode(m_Code)
                    If DTInvestmentCriteria.Rows.Count > 0 Then
                        ' Any mandate other than the exact text Discretionary, including an empty
                        ' one, selects the second option.
                        If DTInvestmentCriteria.Item(0).InvestmentMandate = "Discretionary" Then
                            RadioGroup2.SelectedIndex = 0
                        Else
                            RadioGroup2.SelectedIndex = 1
                        End If
                        TxtInitialInvesmentAmt.EditValue = DTInvestmentCriteria.Item(0).InvestmentAmount.ToString
                        ' The exact text N/A means no other investment: the check box is cleared
                        ' and the text box greyed. Any other value, even empty, checks the box,
                        ' enables the text box and shows the value.
                        If DTInvestmentCriteria.Item(0).OthersInvestment = "N/A" Then
                            ChkOthers.Checked = False
                            TxtOthersInvestment.Enabled = False
                            TxtOthersInvestment.BackColor = Color.LightGray
                        Else
                            ChkOthers.Checked = True
                            TxtOthersInvestment.Enabled = True
                            TxtOthersInvestment.BackColor = Color.LightGoldenrodYellow
                            TxtOthersInvestment.EditValue = DTInvestmentCriteria.Item(0).OthersInvestment.ToString
                        End If


                        ' Each asset-class flag is checked only when it equals 1; 0 and any other
                        ' value, such as 2, leave the box unchecked.
                        If DTInvestmentCriteria.Item(0).CashInvestment = 1 Then
                            ChkCash.Checked = True
                        Else
                            ChkCash.Checked = False
                        End If
                        If DTInvestmentCriteria.Item(0).BondInvestment = 1 Then
                            ChkBond.Checked = True
                        Else
                            ChkBond.Checked = False
                        End If
                        If DTInvestmentCriteria.Item(0).StockInvestment = 1 Then
                            ChkStock.Checked = True
                        Else
                            ChkStock.Checked = False
                        End If
                        If DTInvestmentCriteria.Item(0).UnitTrustInvestment = 1 Then
                            ChkUnitTrust.Checked = True
                        Else
                            ChkUnitTrust.Checked = False
                        End If
                        If DTInvestmentCriteria.Item(0).ForeignSecInvestment = 1 Then
                            ChkForeignSec.Checked = True
                        Else
                            ChkForeignSec.Checked = False
                        End If
                        If DTInvestmentCriteria.Item(0).EthicalFundInvestment = 1 Then
                            ChkEthicalFund.Checked = True
                        Else
                            ChkEthicalFund.Checked = False
                        End If
                        If DTInvestmentCriteria.Item(0).SyariahStockInvestment = 1 Then
                            ChkSyariahStock.Checked = True
                        Else
                            ChkSyariahStock.Checked = False
                        End If
                        If DTInvestmentCriteria.Item(0).IPOInvestment = 1 Then
                            ChkIPO.Checked = True
                        Else
                            ChkIPO.Checked = False
                        End If
                    End If
                End If

            End If

        Catch ex As Exception
            ' When the PresentationPolicy handler returns True, Throw rethrows the original
            ' exception with its stack trace intact. Otherwise the exception ends here, and the
            ' form keeps whatever controls were filled before the failure.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

End Class
