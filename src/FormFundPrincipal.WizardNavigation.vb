' Controls page flow in a fund-principal wizard for individual and corporate clients. The Next,
' Back and Finish handlers of WizardControl1 choose the target page from the current page name,
' CmbClientType and whether m_Code is empty. SelectedPageChanging lets a page change through only
' while the shared counter i is below 1, so a handler must set i to 0 before any change it wants
' to allow. bIndividual and bCorporate record which branch passed validation, and the Back handler
' uses them. The joint-applicant checkbox enables, or disables and clears, that applicant's
' controls.
Imports FendarenServiceReference

Partial Public Class FormFundPrincipal
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Checking the box enables the joint-applicant and joint tax groups and highlights the
    ''' principal box. Unchecking disables them and blanks every joint-applicant entry, so values
    ''' typed earlier do not stay in the disabled controls.
    ''' </summary>
    Private Sub CheckEditJointApplicant_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEditJointApplicant.CheckedChanged
        Try

            If CheckEditJointApplicant.Checked Then
                GroupControlJointApplicant.Enabled = True
                GroupControlJointApplicantTax.Enabled = True
                TxtJointApplicantPrincipal.BackColor = Color.LightGoldenrodYellow
            Else
                TxtJointApplicantPrincipal.BackColor = Color.White
                GroupControlJointApplicant.Enabled = False
                GroupControlJointApplicantTax.Enabled = False
                TxtJointApplicantPrincipal.Text = ""
                TxtJointApplicantSurname.Text = ""
                TxtJointApplicantFirstname.Text = ""
                TxtJointApplicantOthername.Text = ""
                CmbJointApplicantSalutation.Text = ""
                TxtJointApplicantICPassport.Text = ""
                dtJointApplicantDOB.Text = ""
                CmbJointApplicantGender.Text = ""
                TxtJointApplicantOccupation.Text = ""
                TxtJointApplicantContact.Text = ""
                TxtJointApplicantEmail.Text = ""
                CmbJointApplicantAnnualIncome.Text = ""
                CmbJointApplicantSourceOfIncome.Text = ""
                TxtJointApplicantRelation.Text = ""
                TxtJointApplicantAddress.Text = ""
                TxtJointApplicantPostcode.Text = ""
                TxtJointApplicantMailAddress.Text = ""
                TxtJointApplicantMailPostcode.Text = ""
                ' The country, city and state pickers for both addresses are cleared through
                ' SetMyValue rather than Text.
                CmbJointApplicantCountry.SetMyValue("")
                CmbJointApplicantCity.SetMyValue("")
                CmbJointApplicantState.SetMyValue("")
                CmbJointApplicantMailCountry.SetMyValue("")
                CmbJointApplicantMailCity.SetMyValue("")
                CmbJointApplicantMailState.SetMyValue("")
                CmbTaxDeclareJointApplicant.Text = ""

            End If
        Catch ex As Exception
            ' Exceptions go through the PresentationPolicy handling policy and are rethrown only
            ' when HandleException returns True.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw

        End Try
    End Sub

    ''' <summary>
    ''' Each branch resets i to 0 only when its page passes validation. Otherwise i normally stays
    ''' at 1 from the last page change, so SelectedPageChanging cancels the move and the user stays
    ''' on the page. Setting SelectedPageIndex after the reset uses up the one allowed change, so
    ''' the wizard's own Next step is cancelled and the explicit jump wins.
    ''' </summary>
    Private Sub Wizard_NextClick(sender As Object, e As DevExpress.XtraWizard.WizardCommandButtonClickEventArgs) Handles WizardControl1.NextClick

        Try

            If e.Page.Name = "PgCriteria" Then

                ' Set explicitly so that a failed check here blocks navigation even if i was still
                ' 0.
                i = 1

                If dvpAmla.Validate Then

                    ' Client types 0 and 2 jump to page index 1 and type 1 jumps to page index 5.
                    ' Any other index leaves i at 1, so the move is cancelled.
                    If CmbClientType.SelectedIndex = 0 Or CmbClientType.SelectedIndex = 2 Then
                        i = 0
                        WizardControl1.SelectedPageIndex = 1
                    ElseIf CmbClientType.SelectedIndex = 1 Then
                        i = 0
                        WizardControl1.SelectedPageIndex = 5
                        ' With no m_Code, ToolStrip2 and GridControlPerson are hidden. With one,
                        ' they are shown and the corporate tax data is loaded.
                        If Me.m_Code = "" Then
                            Me.ToolStrip2.Visible = False
                            Me.ToolStripUTFControl.Visible = True
                            Me.GridControlPerson.Visible = False
                            Me.GridUTFControl.Visible = True
                        Else
                            Me.ToolStrip2.Enabled = True
                            Me.ToolStripUTFControl.Visible = True
                            Me.GridControlPerson.Visible = True
                            Me.GridUTFControl.Visible = True
                            LoadCorporateTax()
                        End If
                    End If

                End If


            ElseIf e.Page.Name = "PgIndividual" Then

                If dvpIndividual.Validate Then
                    i = 0
                    bIndividual = True

                    ' Tax data is loaded only when m_Code is set. The default Next step then
                    ' proceeds because i is 0.
                    If Me.m_Code <> "" Then
                        LoadIndividualTax()
                    End If

                End If

            ElseIf e.Page.Name = "PgIndividual2" Then

                If dvpIndividual2.Validate Then
                    i = 0
                    ' Without m_Code the later individual pages are skipped by jumping straight to
                    ' index 9.
                    If Me.m_Code = "" Then
                        WizardControl1.SelectedPageIndex = 9
                    End If

                End If

            ElseIf e.Page.Name = "PgIndividual3" Then

                ' Joint-applicant fields are validated only when the checkbox is ticked. Otherwise
                ' the page advances without checks.
                If CheckEditJointApplicant.Checked Then
                    If dvpIndividual3.Validate Then
                        i = 0

                        If Me.m_Code <> "" Then
                            LoadJointTax()
                        End If

                    End If
                Else
                    i = 0

                End If

            ElseIf e.Page.Name = "PgIndividual4" Then

                ' Example: with an empty m_Code the wizard goes to index 9 without validation.
                ' With m_Code set and a joint applicant, dvpIndividual4 must pass before the jump
                ' to index 8. With no joint applicant the jump to 8 is unconditional.
                If Me.m_Code = "" Then
                    i = 0
                    WizardControl1.SelectedPageIndex = 9
                ElseIf CheckEditJointApplicant.Checked Then
                    If dvpIndividual4.Validate Then
                        i = 0
                        WizardControl1.SelectedPageIndex = 8
                    End If
                Else
                    i = 0
                    WizardControl1.SelectedPageIndex = 8
                End If

            ElseIf e.Page.Name = "PgCorporate" Then

                If dvpCorporate.Validate Then
                    i = 0
                    ' Marks the corporate branch so the Back handler returns to index 7.
                    bCorporate = True

                End If

            ElseIf e.Page.Name = "PgCorporate2" Then

                If dvpCorporate2.Validate Then
                    i = 0
                    bCorporate = True

                End If

            ElseIf e.Page.Name = "PgRelatedParties" Then

                If dvpCorporate2.Validate Then
                    i = 0

                    ' Jumps to index 9 when m_Code is empty, else to index 8.
                    If Me.m_Code = "" Then
                        WizardControl1.SelectedPageIndex = 9
                    Else
                        WizardControl1.SelectedPageIndex = 8
                    End If

                End If
            Else
                ' Pages not named above advance freely.
                i = 0
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw

        End Try
    End Sub

    Private Sub Wizard_PrevClick(sender As Object, e As DevExpress.XtraWizard.WizardCommandButtonClickEventArgs) Handles WizardControl1.PrevClick
        Try

            ' Resetting i first allows exactly one change. If a branch sets SelectedPageIndex,
            ' that jump is taken and the wizard's own Back step is cancelled. If none does, the
            ' default Back step happens.
            i = 0

            If e.Page.Name = "PgIndividual" Or e.Page.Name = "PgCorporate" Then

                WizardControl1.SelectedPageIndex = 0

            ElseIf e.Page.Name = "PgInvestmentCriteria" Then

                ' Corporate is tested before individual, so if both flags are set, index 7 wins.
                ' With neither set, no jump is made and the default Back step applies.
                If bCorporate Then
                    WizardControl1.SelectedPageIndex = 7

                ElseIf bIndividual Then

                    WizardControl1.SelectedPageIndex = 4

                End If

            ElseIf Me.m_Code = "" Then

                ' Example with an empty m_Code on the completion page: corporate returns to 7,
                ' individual to 2, and neither to 4.
                If e.Page.Name = "CompletionWizardPage1" Then

                    If bCorporate Then
                        WizardControl1.SelectedPageIndex = 7

                    ElseIf bIndividual Then

                        WizardControl1.SelectedPageIndex = 2

                    Else
                        WizardControl1.SelectedPageIndex = 4
                    End If
                End If

                ' When bIndividual is unset, Back from PgIndividual4 goes to index 3 and Back from
                ' PgIndividual3 goes to index 9.
                If e.Page.Name = "PgIndividual4" Then
                    If Not bIndividual Then
                        WizardControl1.SelectedPageIndex = 3
                    End If
                End If

                If e.Page.Name = "PgIndividual3" Then
                    If Not bIndividual Then
                        WizardControl1.SelectedPageIndex = 9
                    End If
                End If

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw

        End Try
    End Sub

    Private Sub Wizard_FinishClick(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles WizardControl1.FinishClick
        Try
            ' Saves by client type: 0 or 2 through SaveIndividual, 1 through SaveCorporate. Other
            ' indices save nothing, and the finish is not cancelled here.
            Select Case CmbClientType.SelectedIndex
                Case 0, 2
                    If SaveIndividual() Then

                    End If
                Case 1
                    SaveCorporate()
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw

        End Try
    End Sub

    Private Sub Wizard_SelectedPageChanging(sender As Object, e As DevExpress.XtraWizard.WizardPageChangingEventArgs) Handles WizardControl1.SelectedPageChanging
        Try
            ' A change passes only while i is below 1 and then raises i. After i = 0, exactly one
            ' page change passes, and any further change in the same click is cancelled.
            If i < 1 Then
                i = i + 1
            Else
                e.Cancel = True
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw

        End Try
    End Sub


End Class
