' Localizes the AMLA fund form's captions, prepares its initial state and handles text typed into
' lookup combos. ApplyUIText copies strings from the language object onto labels and group
' headers. Initialize may lock the fund code and preset three codes, show or hide the
' control-person picker by client type, and then either loads data through SearchandDisplay or
' defaults three date editors to dtBoBizDate. comboControl_ProcessNewValue sends typed text to
' LoadCMBCtrl and opens the dropdown, but for state, city and birth-town fields it first requires
' the parent country or state to be chosen.
Imports DevExpress.XtraEditors.Controls

Partial Public Class FormFundAMLA
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub ApplyUIText()
        ' Every caption below is read from a member of this language object, except the form
        ' title, which is the fixed literal "Fund AMLA".
        With MainMdl.MYLanguage
            'DropControlLabel
            LblCode.Text = .Lbl_FundCode
            '    'InfoLabel
            LabelSalutation.Text = .Lbl_Salutation
            LabelSurName.Text = .Lbl_Surname
            LabelFirstName.Text = .Lbl_FirstName
            LabelOtherName.Text = .Lbl_OtherName
            'PersonalDetail
            LabelGender.Text = .Lbl_Gender
            LabelDOB.Text = .Lbl_DOB
            LabelMaritalStatus.Text = .Lbl_MaritalStatus
            LabelICPassport.Text = .Lbl_ICPassport
            LabelRace.Text = .Lbl_Race
            LblNationality.Text = .Lbl_Nationality
            LabelReligion.Text = .Lbl_Religion
            LabelOccupation.Text = .Lbl_Occupation
            LabelAnnualInc.Text = .Lbl_AnnualInc
            LabelIncomeSource.Text = .Lbl_IncomeSource
            LabelTel.Text = .Lbl_Telephone
            LabelMobile.Text = .Lbl_Mobile
            LabelEmail.Text = .Lbl_Email
            LabelIdentifierNumber.Text = .Lbl_IdentifierNumber
            LabelMaturityDate.Text = .Lbl_MaturityDate
            LabelControlIncomeTax.Text = .Lbl_ControlIncomeTax
            '    'GroupControlAdd
            LabelAddress.Text = .Lbl_Address
            ' Mailing-address labels reuse the same strings as the residential labels, so changing
            ' one language entry changes both.
            LabelMailAddress.Text = .Lbl_Address
            LabelPostcode.Text = .Lbl_Postcode
            LabelMailPostcode.Text = .Lbl_Postcode
            LabelCity.Text = .Lbl_City
            LabelMailCity.Text = .Lbl_City
            LabelState.Text = .Lbl_State
            LabelMailState.Text = .Lbl_State
            LabelCountry.Text = .Lbl_Country
            LabelMailCountry.Text = .Lbl_Country
            '    'GroupControlCorporate
            LabelCorporateName.Text = .Lbl_CorporateName
            LabelCompRegNo.Text = .Lbl_CompRegNo
            LabelDepartment.Text = .Lbl_Department
            LabelInceptionDate.Text = .Lbl_DateOfInception
            LabelStatus.Text = .Lbl_Status
            ' LabelIncome shares the Lbl_IncomeSource string with LabelIncomeSource.
            LabelIncome.Text = .Lbl_IncomeSource
            LabelRisk.Text = .Lbl_Risk
            Me.Text = "Fund AMLA"
            '    'Header
            GroupControlAdd.Text = .Hdr_GroupControlAdd
            GroupControlMailingAdd.Text = .Hdr_GroupControlMailingAdd
            GroupControl2.Text = .Hdr_GroupControlCorporate
        End With

    End Sub

    Private Sub Initialize()
        Try
            ' When bAmla is set, the fund code is locked and three combos are preset from m_Code,
            ' m_ClientCode and m_CPCode before the client-type checks below run.
            If bAmla = True Then
                CmbFundCode.Enabled = False
                CmbFundCode.SetMyValue(m_Code)
                CmbClientCode.SetMyValue(m_ClientCode)
                CmbControlPersonCode.SetMyValue(m_CPCode)
            End If
            ' Only index 2, the third entry, shows the control-person label and combo; every other
            ' index, including -1 for no selection, hides them.
            If CmbClientType.SelectedIndex = 2 Then
                LabelControlPerson.Visible = True
                CmbControlPersonCode.Visible = True
            Else
                LabelControlPerson.Visible = False
                CmbControlPersonCode.Visible = False
            End If

            ' With a client type selected, SearchandDisplay fills the form; with none (-1), the
            ' three date editors start at dtBoBizDate.
            If CmbClientType.SelectedIndex <> -1 Then
                SearchandDisplay()
            Else
                dtDOB.DateTime = dtBoBizDate
                dtDobCP.DateTime = dtBoBizDate
                DtpInceptionDate.DateTime = dtBoBizDate
            End If

        Catch ex As Exception
            ' The exception is rethrown only when the "PresentationPolicy" handling call returns
            ' True; otherwise it is logged or handled by that policy and the form carries on.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Handles text typed into a combo that does not match an existing item. sender is an Object
    ''' used through late binding, so every control wired here must expose Text, Name and ShowPopup.
    ''' </summary>
    Private Sub comboControl_ProcessNewValue(sender As Object, e As ProcessNewValueEventArgs)
        Try
            ' Blank text loads nothing and opens no popup.
            If sender.Text <> Nothing Then


                ' The control name is upper-cased, so the Case labels match the control regardless
                ' of how its name is cased.
                Select Case UCase(sender.Name)

                    ' A state list depends on a country. For example, typing into TxtState while
                    ' CmbCountry is unset shows a warning and exits before ShowPopup, so no
                    ' dropdown opens.
                    Case "TXTSTATE"
                        If CmbCountry.EditValue = Nothing Then
                            System.Windows.Forms.MessageBox.Show(MYLanguage.Str_SelectCountry1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                        Else
                            LoadCMBCtrl(sender, sender.text)
                        End If
                        sender.ShowPopup()

                    ' A city depends on a state, so TxtState must hold a value before city text is
                    ' looked up.
                    Case "TXTCITY"
                        If TxtState.EditValue = Nothing Then
                            System.Windows.Forms.MessageBox.Show(MYLanguage.Str_SelectState1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                        Else
                            LoadCMBCtrl(sender, sender.text)
                        End If
                        sender.ShowPopup()

                    ' Mailing-address combos check their own mailing country and state, not the
                    ' residential ones.
                    Case "TXTMAILSTATE"
                        If CMBMailCountry.EditValue = Nothing Then
                            System.Windows.Forms.MessageBox.Show(MYLanguage.Str_SelectCountry1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                        Else
                            LoadCMBCtrl(sender, sender.text)
                        End If
                        sender.ShowPopup()

                    Case "TXTMAILCITY"
                        If TxtMailState.EditValue = Nothing Then
                            System.Windows.Forms.MessageBox.Show(MYLanguage.Str_SelectState1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                        Else
                            LoadCMBCtrl(sender, sender.text)
                        End If
                        sender.ShowPopup()

                    ' A birth town is checked against the birth country.
                    Case "CMBBIRTHTOWN"
                        If CmbBirthCountry.EditValue = Nothing Then
                            System.Windows.Forms.MessageBox.Show(MYLanguage.Str_SelectCountry1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                        Else
                            LoadCMBCtrl(sender, sender.text)
                        End If
                        sender.ShowPopup()

                    ' The CP combos repeat the same country, state and city chain against their
                    ' own CP parent controls.
                    Case "CMBSTATECP"
                        If CmbCountryCP.EditValue = Nothing Then
                            System.Windows.Forms.MessageBox.Show(MYLanguage.Str_SelectCountry1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                        Else
                            LoadCMBCtrl(sender, sender.text)
                        End If
                        sender.ShowPopup()

                    Case "CMBCITYCP"
                        If CmbStateCP.EditValue = Nothing Then
                            System.Windows.Forms.MessageBox.Show(MYLanguage.Str_SelectState1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                        Else
                            LoadCMBCtrl(sender, sender.text)
                        End If
                        sender.ShowPopup()

                    Case "CMBMAILSTATECP"
                        If CmbMailCountryCP.EditValue = Nothing Then
                            System.Windows.Forms.MessageBox.Show(MYLanguage.Str_SelectCountry1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                        Else
                            LoadCMBCtrl(sender, sender.text)
                        End If
                        sender.ShowPopup()

                    Case "CMBMAILCITYCP"
                        If CmbMailStateCP.EditValue = Nothing Then
                            System.Windows.Forms.MessageBox.Show(MYLanguage.Str_SelectState1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                        Else
                            LoadCMBCtrl(sender, sender.text)
                        End If
                        sender.ShowPopup()

                    ' CmbBirthTownCP follows the same rule as CmbBirthTown, checked against
                    ' CmbBirthCountryCP.
                    Case "CMBBIRTHTOWNCP"
                        If CmbBirthCountryCP.EditValue = Nothing Then
                            System.Windows.Forms.MessageBox.Show(MYLanguage.Str_SelectCountry1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                        Else
                            LoadCMBCtrl(sender, sender.text)
                        End If
                        sender.ShowPopup()

                    ' The control-person and client code combos have no parent prerequisite. They
                    ' behave exactly like Case Else and are listed separately only by name.
                    Case "CMBCONTROLPERSONCODE"
                        LoadCMBCtrl(sender, sender.text)
                        sender.ShowPopup()

                    Case "CMBCLIENTCODE"
                        LoadCMBCtrl(sender, sender.text)
                        sender.ShowPopup()

                    ' Any other wired combo loads matches for the typed text and opens its
                    ' dropdown unconditionally.
                    Case Else
                        LoadCMBCtrl(sender, sender.text)
                        sender.ShowPopup()

                End Select
            End If

        Catch ex As Exception
            ' The same rethrow rule as in Initialize applies, so a failed lookup is usually
            ' absorbed here rather than propagated to the caller.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then Throw
        End Try
    End Sub
End Class
