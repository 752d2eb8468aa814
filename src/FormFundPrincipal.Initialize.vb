' Sets the principal form's starting state and loads combo-box items from typed text. Initialize
' resets combos and dates to defaults. When bAmla is set, it fetches an AMLA principal row by fund
' code (m_Code) or by principal code (m_PrincipalCode) and picks the client type from that row.
' The client type then decides whether individual or corporate data is loaded. When either code is
' present and dvpAmla validates, it also decides which wizard page opens.
' comboControl_ProcessNewValue sends typed text to LoadCMBCtrl according to the sending control's
' name.
Imports DevExpress.XtraEditors
Imports System.Windows.Forms
Imports FendarenServiceRef

Partial Public Class FormFundPrincipal
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Reads dtBoBizDate, bAmla, m_Code and m_PrincipalCode, so these fields must hold their values
    ''' before this runs.
    ''' </summary>
    Private Sub Initialize()
        Try
            ' Index 0 selects each combo's first item, so the individual and corporate sections
            ' start with the same defaults.
            CmbRelatedOrNot.SelectedIndex = 0
            CmbEPFIslamic.SelectedIndex = 0
            CmbAutoEmail.SelectedIndex = 0
            CmbClientStatus.SelectedIndex = 0
            CmbCorpRelatedOrNot.SelectedIndex = 0
            CmbCorpEPFIslamic.SelectedIndex = 0
            CmbCorpAutoEmail.SelectedIndex = 0
            CmbCorpClientStatus.SelectedIndex = 0

            ' Date editors default to the business date and the cooling-off counters start at
            ' zero.
            dtpEPFIslamicEffectiveDate.DateTime = dtBoBizDate
            ceCoolingOffCount.EditValue = 0
            dtpSecondIdentifierMaturityDT.DateTime = dtBoBizDate
            dtpCorpEPFIslamicEffectiveDate.DateTime = dtBoBizDate
            ceCorpCoolingOffCount.EditValue = 0
            dtpCorpSecondIdentifierMaturityDT.DateTime = dtBoBizDate
            dtpIndivInceptionDate.DateTime = dtBoBizDate

            ' These controls start hidden and are shown again only in particular AMLA branches
            ' below.
            CmbFundCode.Visible = False
            LblFundCode.Visible = False
            CheckIndivPrincipal.Visible = False
            CheckCorporatePrincipal.Visible = False
            btnTag.Visible = False

            RadioGroup1.SelectedIndex = 1
            RadioGroup3.SelectedIndex = 1

            ' If m_Code is non-empty, the fund code is shown read-only and the row is fetched by
            ' fund code; otherwise it is fetched by m_PrincipalCode.
            If bAmla = True Then
                If m_Code <> "" Then
                    LblFundCode.Visible = True
                    CmbFundCode.Visible = True
                    CmbFundCode.Enabled = False
                    CmbFundCode.SetMyValue(m_Code)
                    DTAmla = FendarenServices.SDFTranService.GetAmlaPrincipalByFundCode(m_Code)
                Else
                    CmbFundCode.Visible = False
                    LblFundCode.Visible = False
                    DTAmla = FendarenServices.SDFTranService.GetAmlaPrincipalByPrincipal(m_PrincipalCode)
                End If
                ' Only the first row is read. "Individual" or "Joint" gives index 0 and
                ' "ControlPerson" gives 2. Any other type, for example "Corporate", gives 1 and
                ' shows btnTag. If no row is found, the joint applicant groups are disabled.
                If DTAmla.Rows.Count > 0 Then
                    If DTAmla(0).PrincipalType = "Individual" Or DTAmla(0).PrincipalType = "Joint" Then
                        CmbClientType.SelectedIndex = 0
                    ElseIf DTAmla(0).PrincipalType = "ControlPerson" Then
                        CmbClientType.SelectedIndex = 2
                    Else
                        CmbClientType.SelectedIndex = 1
                        btnTag.Visible = True
                    End If
                Else
                    CheckEditJointApplicant.Checked = False
                    GroupControlJointApplicant.Enabled = False
                    GroupControlJointApplicantTax.Enabled = False
                End If
            End If

            ' Indexes 0 and 2 share the individual loader. Index 1 loads corporate data and then
            ' runs the same four related-party loads in the same order, whatever m_Code holds.
            If CmbClientType.SelectedIndex = 0 Or CmbClientType.SelectedIndex = 2 Then
                LoadIndividual()
            ElseIf CmbClientType.SelectedIndex = 1 Then
                LoadCorporate()

                If m_Code <> "" Then
                    LoadUTFControlPerson()
                    LoadRelatedPartiesDirector()
                    LoadRelatedPartiesShareholder()
                    LoadRelatedPartiesSignatory()
                Else
                    LoadUTFControlPerson()
                    LoadRelatedPartiesDirector()
                    LoadRelatedPartiesShareholder()
                    LoadRelatedPartiesSignatory()
                End If

            Else
                ' Reached when no client type matched, for example index -1. If m_Code is set, it
                ' is passed as both arguments of the address lookup. The first row then fills the
                ' mailing fields of the individual, joint applicant and corporate sections.
                If m_Code <> "" Then

                    Dim DTAddress As New FendarenServiceRef.RS_SDFTran.dsSDFTran.aaAAAAddressSdfDataTable
                    DTAddress = FendarenServices.SDFTranService.GetAddressByFundCodeAndPrincipal(m_Code, m_Code)
                    If DTAddress.Rows.Count > 0 Then
                        TxtMailingAddress.EditValue = DTAddress(0).Address
                        TxtMailingPostcode.EditValue = DTAddress(0).PostCode
                        CmbMailCity.SetMyValue(DTAddress(0).City)
                        CMBMailCountry.SetMyValue(DTAddress(0).Country)
                        CmbMailState.SetMyValue(DTAddress(0).State)

                        TxtJointApplicantMailAddress.EditValue = DTAddress(0).Address
                        TxtJointApplicantMailPostcode.EditValue = DTAddress(0).PostCode
                        CmbJointApplicantMailCity.SetMyValue(DTAddress(0).City)
                        CmbJointApplicantMailCountry.SetMyValue(DTAddress(0).Country)
                        CmbJointApplicantMailState.SetMyValue(DTAddress(0).State)

                        TxtCorporateMailAddress.EditValue = DTAddress(0).Address
                        TxtCorporateMailPostcode.EditValue = DTAddress(0).PostCode
                        CmbCorporateMailCity.SetMyValue(DTAddress(0).City)
                        CmbCorporateMailCountry.SetMyValue(DTAddress(0).Country)
                        CmbCorporateMailState.SetMyValue(DTAddress(0).State)
                    End If
                End If
            End If

            ' Index -1 means no client type is selected, so birth and inception dates take the
            ' business date and the initial amount is set to 0.
            If CmbClientType.SelectedIndex = -1 Then
                dtDOB.DateTime = dtBoBizDate
                dtJointApplicantDOB.DateTime = dtBoBizDate
                dtInceptionDate.DateTime = dtBoBizDate
                TxtInitialInvesmentAmt.Text = 0
            End If

            ' With neither code set, the wizard opens on its first page. Otherwise i is set to 1
            ' and goes back to 0 only when a page is chosen. So i stays 1 if validation fails or
            ' the client type matches no branch.
            If m_Code = "" And m_PrincipalCode = "" Then
                WizardControl1.SelectedPageIndex = 0
            Else
                i = 1
                If dvpAmla.Validate = True Then
                    ' For individual and control-person types, the rank comes from the principal
                    ' lookup and defaults to 1 when no row exists; the wizard then opens page 1.
                    If CmbClientType.SelectedIndex = 0 Or CmbClientType.SelectedIndex = 2 Then
                        Dim DTAmla As New FendarenServiceRef.RS_SDFTran.dsSDFTran.aaAAAAmlaPrincipalSdfDataTable
                        DTAmla = FendarenServices.SDFTranService.GetAmlaPrincipalByPrincipal(m_PrincipalCode)
                        If DTAmla.Rows.Count > 0 Then
                            sAmlaRank = DTAmla(0).Rank
                        Else
                            sAmlaRank = 1
                        End If

                        i = 0
                        WizardControl1.SelectedPageIndex = 1
                    ElseIf CmbClientType.SelectedIndex = 1 Then
                        ' Corporate types open page 5. Without m_Code, ToolStrip2 and
                        ' GridControlPerson are hidden. With m_Code, they are enabled or shown and
                        ' corporate tax data is loaded.
                        i = 0
                        WizardControl1.SelectedPageIndex = 5

                        If m_Code = "" Then
                            ToolStrip2.Visible = False
                            ToolStripUTFControl.Visible = True
                            ToolStripDirector.Visible = True
                            ToolStripShareholder.Visible = True
                            ToolStripSignatory.Visible = True
                            GridControlPerson.Visible = False
                            GridUTFControl.Visible = True
                            GridDirectorControl.Visible = True
                            GridShareholderControl.Visible = True
                            GridSignatoryControl.Visible = True
                        Else
                            ToolStrip2.Enabled = True
                            ToolStripUTFControl.Visible = True
                            ToolStripDirector.Visible = True
                            ToolStripShareholder.Visible = True
                            ToolStripSignatory.Visible = True
                            GridControlPerson.Visible = True
                            GridUTFControl.Visible = True
                            GridDirectorControl.Visible = True
                            GridShareholderControl.Visible = True
                            GridSignatoryControl.Visible = True
                            LoadCorporateTax()
                        End If
                    End If
                End If
            End If

        Catch ex As Exception
            ' The exception is rethrown only when HandleException under "PresentationPolicy"
            ' returns True; otherwise it is swallowed here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Upper-casing the sender's name makes the control match case-insensitive. Because sender is
    ''' typed as Object, the Text, Name and ShowPopup calls are late-bound.
    ''' </summary>
    Private Sub comboControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)

        Try
            ' Nothing is done when the typed text is empty.
            If sender.Text <> Nothing Then
                Select Case UCase(sender.Name)

                    ' State and city combos of every address section hit an empty case, so typed
                    ' text there triggers no load.
                    Case "CMBSTATE", "CMBCITY", "CMBMAILSTATE", "CMBMAILCITY", "CMBJOINTAPPLICANTSTATE", "CMBJOINTAPPLICANTCITY", "CMBJOINTAPPLICANTMAILSTATE", "CMBJOINTAPPLICANTMAILCITY", "CMBCORPORATESTATE", "CMBCORPORATECITY", "CMBCORPORATEMAILSTATE", "CMBCORPORATEMAILCITY"

                    Case "CMBBIRTHTOWN"
                        ' A birth town needs a birth country first; without one, a warning is
                        ' shown and nothing is loaded.
                        If CmbBirthCountry.EditValue = Nothing Then
                            MessageBox.Show(MYLanguage.Str_SelectCountry1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Else
                            LoadCMBCtrl(sender, sender.text)
                            sender.ShowPopup
                        End If

                    ' Employer state and city are ignored in the same way as the address state and
                    ' city combos.
                    Case "CMBEMPLOYERSTATE", "CMBEMPLOYERCITY"

                    Case "CMBCLIENTCODE"
                        ' Client code and every unlisted combo load items matching the typed text
                        ' and then open the dropdown to show them.
                        LoadCMBCtrl(sender, sender.text)
                        sender.ShowPopup

                    Case Else
                        LoadCMBCtrl(sender, sender.text)
                        sender.ShowPopup

                End Select
            End If

        Catch ex As Exception
            ' Handled under the same policy as Initialize: rethrown only when HandleException
            ' returns True.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
