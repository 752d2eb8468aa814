' Handles clicks on the editor buttons of the form's lookup combo boxes and decides what to do
' from the clicked control's name. For an ellipsis click, each state, city or birth-town combo
' first needs its parent combo (country for state or birth town, state for city) to hold a value.
' If the parent is empty, a localized warning is shown and nothing loads. Otherwise the combo is
' filled through LoadCMBCtrl from its current text and its popup is opened. A delete click clears
' the combo to an empty string, which blocks its dependent child until the parent is set again.
Imports ObreRo.FundServiceReference
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports System.Drawing.Imaging
Imports DevExpress.Images
Imports System.Transactions
Imports System.Net.Mail
Imports FendarenCommonLib.FendarenCommonClientObjects.CommonValues
Partial Public Class FormFundPrincipal
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The handler takes sender as Object, so Name, text, EditValue and ShowPopup are resolved by
    ''' late binding at run time. Any control wired to this handler must expose those members, or
    ''' the call fails when it runs.
    ''' </summary>
    Private Sub comboControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
            ' UCase makes the name match case-insensitive, so a control named CmbState still
            ' reaches the "CMBSTATE" branch.
            Select Case UCase(sender.Name)
                Case "CMBSTATE"
                    ' The late-bound = Nothing comparison also treats an empty string as unset. A
                    ' country cleared by the delete button (EditValue "") therefore still stops
                    ' the state combo from loading here.
                    If CmbCountry.EditValue = Nothing Then
                        MessageBox.Show(MYLanguage.Str_SelectCountry1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                    ' The parent check runs before loading so the list is never fetched without
                    ' its parent value. The current text is passed along as the second argument of
                    ' LoadCMBCtrl.
                    LoadCMBCtrl(sender, sender.text)
                    ' The popup is opened only after LoadCMBCtrl returns, so it shows the list
                    ' that was just loaded.
                    sender.ShowPopup()

                Case "CMBCITY"
                    ' Cities depend on the state, not directly on the country. A country with no
                    ' state chosen yet is stopped at this check with the state prompt.
                    If CmbState.EditValue = Nothing Then
                        MessageBox.Show(MYLanguage.Str_SelectState1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                    LoadCMBCtrl(sender, sender.text)
                    sender.ShowPopup()

                Case "CMBMAILSTATE"
                    ' Mailing-address combos keep their own country/state/city chain, separate
                    ' from the main address above.
                    If CMBMailCountry.EditValue = Nothing Then
                        MessageBox.Show(MYLanguage.Str_SelectCountry1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                    LoadCMBCtrl(sender, sender.text)
                    sender.ShowPopup()

                Case "CMBMAILCITY"
                    If CmbMailState.EditValue = Nothing Then
                        MessageBox.Show(MYLanguage.Str_SelectState1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                    LoadCMBCtrl(sender, sender.text)
                    sender.ShowPopup()

                ' Joint-applicant and corporate combos repeat the same parent-before-child rule,
                ' each against its own country and state controls.
                Case "CMBJOINTAPPLICANTSTATE"
                    If CmbJointApplicantCountry.EditValue = Nothing Then
                        MessageBox.Show(MYLanguage.Str_SelectCountry1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                    LoadCMBCtrl(sender, sender.text)
                    sender.ShowPopup()

                Case "CMBJOINTAPPLICANTCITY"
                    If CmbJointApplicantState.EditValue = Nothing Then
                        MessageBox.Show(MYLanguage.Str_SelectState1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                    LoadCMBCtrl(sender, sender.text)
                    sender.ShowPopup()

                Case "CMBJOINTAPPLICANTMAILSTATE"
                    If CmbJointApplicantMailCountry.EditValue = Nothing Then
                        MessageBox.Show(MYLanguage.Str_SelectCountry1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                    LoadCMBCtrl(sender, sender.text)
                    sender.ShowPopup()

                Case "CMBJOINTAPPLICANTMAILCITY"
                    If CmbJointApplicantMailState.EditValue = Nothing Then
                        MessageBox.Show(MYLanguage.Str_SelectState1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                    LoadCMBCtrl(sender, sender.text)
                    sender.ShowPopup()

                Case "CMBCORPORATESTATE"
                    If CmbCorporateCountry.EditValue = Nothing Then
                        MessageBox.Show(MYLanguage.Str_SelectCountry1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                    LoadCMBCtrl(sender, sender.text)
                    sender.ShowPopup()

                Case "CMBCORPORATECITY"
                    If CmbCorporateState.EditValue = Nothing Then
                        MessageBox.Show(MYLanguage.Str_SelectState1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                    LoadCMBCtrl(sender, sender.text)
                    sender.ShowPopup()

                Case "CMBCORPORATEMAILSTATE"
                    If CmbCorporateMailCountry.EditValue = Nothing Then
                        MessageBox.Show(MYLanguage.Str_SelectCountry1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                    LoadCMBCtrl(sender, sender.text)
                    sender.ShowPopup()

                Case "CMBCORPORATEMAILCITY"
                    If CmbCorporateMailState.EditValue = Nothing Then
                        MessageBox.Show(MYLanguage.Str_SelectState1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                    LoadCMBCtrl(sender, sender.text)
                    sender.ShowPopup()
                ' The birth town is checked against the birth country only, with no state level in
                ' between.
                Case "CMBBIRTHTOWN"
                    If CmbBirthCountry.EditValue = Nothing Then
                        MessageBox.Show(MYLanguage.Str_SelectCountry1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                    LoadCMBCtrl(sender, sender.text)
                    sender.ShowPopup()

                Case "CMBEMPLOYERSTATE"
                    If CmbEmployerCountry.EditValue = Nothing Then
                        MessageBox.Show(MYLanguage.Str_SelectCountry1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                    LoadCMBCtrl(sender, sender.text)
                    sender.ShowPopup()

                Case "CMBEMPLOYERCITY"
                    If CmbEmployerState.EditValue = Nothing Then
                        MessageBox.Show(MYLanguage.Str_SelectState1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                    LoadCMBCtrl(sender, sender.text)
                    sender.ShowPopup()

                ' The client-code combo loads with no prerequisite check, like any combo not
                ' listed by name.
                Case "CMBCLIENTCODE"
                    LoadCMBCtrl(sender, sender.text)
                    sender.ShowPopup()

                ' Every other combo routed to this handler is loaded and opened without a parent
                ' check.
                Case Else
                    LoadCMBCtrl(sender, sender.text)
                    sender.ShowPopup()

            End Select

        End If
        ' This check is separate from the ellipsis block. A click carries a single button kind, so
        ' at most one of the two blocks runs.
        If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then
            ' The value is cleared to an empty string rather than Nothing. Because of the
            ' comparison rule at the parent checks, a cleared country or state still counts as
            ' unset for its child combo.
            sender.editvalue = ""
        End If
    End Sub
End Class
