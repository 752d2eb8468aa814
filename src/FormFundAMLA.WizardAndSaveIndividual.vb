' Runs a multi-page wizard that collects anti-money-laundering details for individual, corporate
' and control-person clients of a fund, and keeps tax-payer grids that can be searched by client
' code and edited. The search handlers load the shared DTTaxIndividual table from SDFTranService
' into one of three grids, and the delete handlers mark the selected grid rows as deleted. The
' Next and Prev handlers choose target pages from the client type and entity type, and record the
' path taken in bIndividual, bCorporate and bControlPerson. The counter i, checked in
' Wizard_SelectedPageChanging, lets at most one page change through per click. On Finish the
' client type and those flags choose the save routine; SaveIndividual writes DTTaxIndividual back
' first, then updates or adds the fund's AMLA row.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraVerticalGrid.Rows
Imports FendarenServiceRef

Partial Public Class FormFundAMLA
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Marks every row selected in GridView3 as deleted in its bound table; nothing is sent to the
    ''' service here, so the deletions take effect only when that table is later saved.
    ''' </summary>
    Private Sub DeleteRecordCPR()
        Try


            ' With no selection this declares a zero-length array (upper bound -1), so both loops
            ' do nothing.
            Dim aryDr(GridView3.SelectedRowsCount - 1) As DataRow
            Dim intFor As Integer
            ' The DataRows are collected before any delete because deleting changes the row
            ' handles that GetSelectedRows returns, so deleting inside this loop would skip or
            ' repeat rows.
            For intFor = 0 To GridView3.SelectedRowsCount - 1


                aryDr(intFor) = GridView3.GetDataRow(GridView3.GetSelectedRows(intFor))
            Next

            ' BeginSort/EndSort hold the view's re-sorting until all deletes are done, and Finally
            ' restores the view even if a Delete throws.
            GridView3.BeginSort()
            Try
                For Each dr As DataRow In aryDr
                    ' DataRow.Delete removes rows that were added and never saved, and flags
                    ' existing rows as Deleted so a later table update can remove them.
                    dr.Delete()
                Next
            Finally
                GridView3.EndSort()

            End Try
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Same collect-then-delete steps as DeleteRecordCPR, applied to GridView2.
    ''' </summary>
    Private Sub DeleteRecordCP()
        Try

            Dim aryDr(GridView2.SelectedRowsCount - 1) As DataRow
            Dim intFor As Integer
            For intFor = 0 To GridView2.SelectedRowsCount - 1
                aryDr(intFor) = GridView2.GetDataRow(GridView2.GetSelectedRows(intFor))
            Next

            GridView2.BeginSort()
            Try
                For Each dr As DataRow In aryDr
                    dr.Delete()
                Next
            Finally
                GridView2.EndSort()

            End Try
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnDelete_Click(sender As Object, e As EventArgs) Handles BtnDelete.Click
        Try
            DeleteRecord()
        Catch ex As System.Exception
            ' Rethrow to let the enterprise-level stuff handle this...
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnDeleteCPR_Click(sender As Object, e As EventArgs) Handles BtnDeleteCPR.Click
        Try
            DeleteRecordCPR()
        Catch ex As System.Exception
            ' Rethrow to let the enterprise-level stuff handle this...
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnDeleteCP_Click(sender As Object, e As EventArgs) Handles BtnDeleteCP.Click
        Try
            DeleteRecordCP()
        Catch ex As System.Exception
            ' Rethrow to let the enterprise-level stuff handle this...
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Fetches the tax-payer rows for the chosen client code into the shared DTTaxIndividual, which
    ''' the other two search buttons also overwrite and which SaveIndividual later sends to
    ''' UpdateTaxPayer, so the most recent search decides what is saved.
    ''' </summary>
    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Try
            ' If no client code is chosen, EditValue is Nothing and ToString throws, which is
            ' handed to the presentation exception policy.
            DTTaxIndividual = FendarenServices.SDFTranService.GetTaxPayerByClientCode(CmbClientCode.EditValue.ToString)
            If DTTaxIndividual.Rows.Count > 0 Then
                GridControl1.DataSource = DTTaxIndividual
                LoadIndividual()
                GridControl1.Focus()
            Else
                ' On an empty result the empty table is still bound before LoadIndividual and
                ' LoadDataToGrid run, so the grid never keeps rows from an earlier client.
                MessageBox.Show(MYLanguage.Str_NoDataFound & " " & MYLanguage.Str_NewRowProduced, MYLanguage.Str_NoRecord, MessageBoxButtons.OK, MessageBoxIcon.Information)
                GridControl1.DataSource = DTTaxIndividual
                LoadIndividual()
                LoadDataToGrid()
            End If
        Catch ex As System.Exception
            ' Rethrow to let the enterprise-level stuff handle this...
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Same lookup as BtnSearch_Click, but the result is bound to GridControl3 and loaded through
    ''' LoadCPR and LoadDataToGridCPR.
    ''' </summary>
    Private Sub BtnSearchCPR_Click(sender As Object, e As EventArgs) Handles BtnSearchCPR.Click
        Try
            DTTaxIndividual = FendarenServices.SDFTranService.GetTaxPayerByClientCode(CmbClientCode.EditValue.ToString)
            If DTTaxIndividual.Rows.Count > 0 Then
                GridControl3.DataSource = DTTaxIndividual
                LoadCPR()
                GridControl3.Focus()
            Else
                MessageBox.Show(MYLanguage.Str_NoDataFound & " " & MYLanguage.Str_NewRowProduced, MYLanguage.Str_NoRecord, MessageBoxButtons.OK, MessageBoxIcon.Information)
                GridControl3.DataSource = DTTaxIndividual
                LoadCPR()
                LoadDataToGridCPR()
            End If
        Catch ex As System.Exception
            ' Rethrow to let the enterprise-level stuff handle this...
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnSearchCP_Click(sender As Object, e As EventArgs) Handles BtnSearchCP.Click
        Try
            ' When both bCorporate and bControlPerson are set, the table already in
            ' DTTaxIndividual is bound as it stands, without a new lookup.
            If bCorporate = True And bControlPerson = True Then

            Else
                DTTaxIndividual = FendarenServices.SDFTranService.GetTaxPayerByClientCode(CmbClientCode.EditValue.ToString)
            End If

            If DTTaxIndividual.Rows.Count > 0 Then
                GridControl2.DataSource = DTTaxIndividual
                LoadCP()
                GridControl2.Focus()
            Else
                MessageBox.Show(MYLanguage.Str_NoDataFound & " " & MYLanguage.Str_NewRowProduced, MYLanguage.Str_NoRecord, MessageBoxButtons.OK, MessageBoxIcon.Information)
                GridControl2.DataSource = DTTaxIndividual
                LoadCP()
                LoadDataToGridCP()
            End If
        Catch ex As System.Exception
            ' Rethrow to let the enterprise-level stuff handle this...
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    ''' <summary>
    ''' The handler sets i to 0 only when the page's checks pass; Wizard_SelectedPageChanging then
    ''' lets exactly one change through. If a branch also assigns SelectedPageIndex, that assignment
    ''' uses the single allowed change and the wizard's own Next step is cancelled.
    ''' </summary>
    Private Sub Wizard_NextClick(sender As Object, e As DevExpress.XtraWizard.WizardCommandButtonClickEventArgs) Handles WizardControl1.NextClick
        Try
            If CType(e, DevExpress.XtraWizard.WizardPageEventArgs).Page.Name = "PgCriteria" Then

                ' i starts at 1, so a client type outside indexes 0 to 2 (for example -1, nothing
                ' chosen) cancels the move and the user stays on the criteria page.
                i = 1
                ' Example: client type index 1 gives i = 0 and a jump to index 3. The jump raises
                ' SelectedPageChanging, which raises i to 1, so the default Next step that follows
                ' is cancelled.
                If CmbClientType.SelectedIndex = 0 Then
                    i = 0
                    WizardControl1.SelectedPageIndex = 1
                ElseIf CmbClientType.SelectedIndex = 1 Then
                    i = 0
                    WizardControl1.SelectedPageIndex = 3
                ElseIf CmbClientType.SelectedIndex = 2 Then
                    i = 0
                    WizardControl1.SelectedPageIndex = 4
                End If

            ElseIf CType(e, DevExpress.XtraWizard.WizardPageEventArgs).Page.Name = "PgIndividual" Then
                ' If validation fails, i keeps the value 1 left by the previous page change, so
                ' the Next step is cancelled and the user stays on the page.
                If dvpIndividual.Validate Then
                    i = 0
                End If

            ElseIf CType(e, DevExpress.XtraWizard.WizardPageEventArgs).Page.Name = "PgControlPerson" Then
                If dvpCP.Validate Then
                    i = 0
                    bControlPerson = True
                End If

            ElseIf CType(e, DevExpress.XtraWizard.WizardPageEventArgs).Page.Name = "PgIndividual2" Then
                ' A valid PgIndividual2 finishes the individual path: the flags are set so Finish
                ' and Prev treat it as individual only, and the wizard jumps to index 6.
                If dvpPgInd2.Validate Then
                    i = 0
                    bIndividual = True
                    bCorporate = False
                    bControlPerson = False
                    WizardControl1.SelectedPageIndex = 6
                End If
            ElseIf CType(e, DevExpress.XtraWizard.WizardPageEventArgs).Page.Name = "PgCorporate" Then
                If dvpCorporate.Validate Then
                    i = 0
                    ' Entity type index 1 sends a corporate client on to the control-person page
                    ' at index 4, with both flags set. Any other entity type goes straight to
                    ' index 6 as corporate only.
                    If CmbEntityType.SelectedIndex = 1 Then
                        bControlPerson = True
                        bCorporate = True
                        bIndividual = False
                        WizardControl1.SelectedPageIndex = 4
                    Else
                        bControlPerson = False
                        bIndividual = False
                        bCorporate = True
                        WizardControl1.SelectedPageIndex = 6
                    End If

                End If
            ElseIf CType(e, DevExpress.XtraWizard.WizardPageEventArgs).Page.Name = "PgCP2" Then
                If dvpCP2.Validate Then
                    i = 0
                    ' Both branches go to index 6; the entity type decides only whether bCorporate
                    ' stays set, which later decides between SaveCorporate and SaveCP on Finish.
                    If CmbEntityType.SelectedIndex = 1 Then
                        bIndividual = False
                        bCorporate = True
                        bControlPerson = True
                        WizardControl1.SelectedPageIndex = 6
                    Else
                        bIndividual = False
                        bCorporate = False
                        bControlPerson = True
                        WizardControl1.SelectedPageIndex = 6
                    End If

                End If
            Else
                ' Pages not named above set no jump, so the default Next step goes through.
                i = 0
            End If
        Catch ex As System.Exception
            ' Rethrow to let the enterprise-level stuff handle this...
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Resetting i lets one change through. Where a branch assigns SelectedPageIndex, that jump
    ''' uses it and the default Back step is cancelled; where none matches, the default Back step
    ''' happens instead.
    ''' </summary>
    Private Sub Wizard_PrevClick(sender As Object, e As DevExpress.XtraWizard.WizardCommandButtonClickEventArgs) Handles WizardControl1.PrevClick
        Try
            i = 0
            If CType(e, DevExpress.XtraWizard.WizardPageEventArgs).Page.Name = "PgIndividual" Or CType(e, DevExpress.XtraWizard.WizardPageEventArgs).Page.Name = "PgCorporate" Then
                WizardControl1.SelectedPageIndex = 0
            ElseIf CType(e, DevExpress.XtraWizard.WizardPageEventArgs).Page.Name = "CompletionWizardPage1" Then
                ' The combined check must come first, because a corporate client with a control
                ' person also has bCorporate set and would otherwise go back to index 3 instead of
                ' 5.
                If bControlPerson = True And bCorporate = True Then
                    WizardControl1.SelectedPageIndex = 5
                ElseIf bIndividual = True Then
                    WizardControl1.SelectedPageIndex = 2
                ElseIf bCorporate = True Then
                    WizardControl1.SelectedPageIndex = 3
                ElseIf bControlPerson = True Then
                    WizardControl1.SelectedPageIndex = 5
                End If

            ElseIf CType(e, DevExpress.XtraWizard.WizardPageEventArgs).Page.Name = "PgControlPerson" And bControlPerson = True And bCorporate = True Then
                ' A control person reached through a corporate client goes back to the corporate
                ' page at 3, and one reached without it goes back to the criteria page at 0.
                WizardControl1.SelectedPageIndex = 3
            ElseIf CType(e, DevExpress.XtraWizard.WizardPageEventArgs).Page.Name = "PgControlPerson" And bControlPerson = True And bCorporate = False Then
                WizardControl1.SelectedPageIndex = 0

            End If
        Catch ex As System.Exception
            ' Rethrow to let the enterprise-level stuff handle this...
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Picks the save routine from the client type and the path flags. The CancelEventArgs is never
    ''' cancelled, and a client type of 1 whose flags match neither branch reaches Finish without
    ''' any save.
    ''' </summary>
    Private Sub Wizard_FinishClick(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles WizardControl1.FinishClick
        Try

            Select Case CmbClientType.SelectedIndex
                Case 0
                    If SaveIndividual() Then Return
                Case 1
                    ' bCorporate without bControlPerson is the corporate-only path set on
                    ' PgCorporate. Both flags together are the entity-type-1 path through the
                    ' control-person pages.
                    If bCorporate = True And bControlPerson = False Then
                        If SaveCorporate() Then Return
                    Else
                        If bControlPerson = True And bCorporate = True Then
                            If SaveCP() Then Return
                        End If

                    End If
                Case 2
                    SaveCP()
            End Select


        Catch ex As System.Exception
            ' Rethrow to let the enterprise-level stuff handle this...
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Acts as a one-shot gate. Example: Next on PgIndividual with valid input sets i = 0, the
    ''' default step arrives here, i becomes 1, and the page changes. Any further change is
    ''' cancelled until a Next or Prev handler resets i.
    ''' </summary>
    Private Sub Wizard_SelectedPageChanging(sender As Object, e As DevExpress.XtraWizard.WizardPageChangingEventArgs) Handles WizardControl1.SelectedPageChanging
        Try
            If i < 1 Then
                i = i + 1
            Else
                e.Cancel = True
            End If
        Catch ex As System.Exception
            ' Rethrow to let the enterprise-level stuff handle this...
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Saves the tax-payer grid, then writes one AMLA row for the fund from the wizard's editors,
    ''' and closes the form. It returns True on success; if an exception is handled without rethrow,
    ''' it returns the False set at the start.
    ''' </summary>
    Private Function SaveIndividual() As Boolean
        Try
            ' The function name is used as the return variable, so this False is what the caller
            ' sees when the Catch swallows an exception.
            SaveIndividual = False
            'one for individual  another for control person
            Dim TaxDeclare As String
            Dim TaxDeclareCP As String
            ' Maps the combo position to a stored code. For example index 2 gives "NMNT", while -1
            ' (no selection) or any index above 3 falls back to "MNT".
            If CmbTaxDeclare.SelectedIndex = 0 Then
                TaxDeclare = "MNT"
            ElseIf CmbTaxDeclare.SelectedIndex = 1 Then
                TaxDeclare = "MT"
            ElseIf CmbTaxDeclare.SelectedIndex = 2 Then
                TaxDeclare = "NMNT"
            ElseIf CmbTaxDeclare.SelectedIndex = 3 Then
                TaxDeclare = "NMT"
            Else
                TaxDeclare = "MNT"
            End If

            If CmbTaxDeclareCPR.SelectedIndex = 0 Then
                TaxDeclareCP = "MNT"
            ElseIf CmbTaxDeclareCPR.SelectedIndex = 1 Then
                TaxDeclareCP = "MT"
            ElseIf CmbTaxDeclareCPR.SelectedIndex = 2 Then
                TaxDeclareCP = "NMNT"
            ElseIf CmbTaxDeclareCPR.SelectedIndex = 3 Then
                TaxDeclareCP = "NMT"
            Else
                TaxDeclareCP = "MNT"
            End If

            ' The tax-payer update is sent before the AMLA row is built, so a later failure in
            ' this method does not undo it.
            FendarenServices.SDFTranService.UpdateTaxPayer(DTTaxIndividual)
            MessageBox.Show(MYLanguage.Str_ScriptListSaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)


            ' Replaces the shared DT with the AMLA rows for the chosen fund; whether a row comes
            ' back decides between updating and inserting.
            DT = FendarenServices.SDFTranService.GetAmlaByFundCode(CmbFundCode.EditValue.ToString)

            ' Only the first returned row is updated, even if the fund has several.
            If DT.Rows.Count > 0 Then
                ' Every EditValue here must be non-Nothing, except the corporate and control person
                ' editors, which fall back to the same placeholders used for a new row. Calling
                ' ToString on any other empty editor throws, and the AMLA update is then skipped.
                DT.Item(0).qFundCode = CmbFundCode.EditValue.ToString
                DT.Item(0).Salutation = CmbSalutation.EditValue.ToString
                DT.Item(0).Surname = TxtSurName.EditValue.ToString
                DT.Item(0).Firstname = TxtFirstName.EditValue.ToString
                DT.Item(0).OtherName = TxtOtherName.EditValue.ToString
                DT.Item(0).Gender = CmbGender.EditValue.ToString
                DT.Item(0).MaritalStatus = CmbMaritalStatus.EditValue.ToString
                DT.Item(0).Race = CmbRace.EditValue.ToString
                DT.Item(0).Nationality = CMBNationality.EditValue.ToString
                DT.Item(0).DateOfBirth = dtDOB.EditValue.ToString
                DT.Item(0).Religion = CmbReligion.EditValue.ToString
                DT.Item(0).AnnualIncome = CmbAnnualIncome.EditValue.ToString
                DT.Item(0).SourceOfIncome = cmbSourceIncome.EditValue.ToString
                DT.Item(0).ICNumber = TxtICNumber.EditValue.ToString
                DT.Item(0).Occupation = CboOccupation.EditValue.ToString
                DT.Item(0).Tel = TxtTel.EditValue.ToString
                DT.Item(0).Mobile = TxtMobile.EditValue.ToString
                DT.Item(0).Email = TxtEmail.EditValue.ToString
                DT.Item(0).Address = TxtAddress.EditValue.ToString
                DT.Item(0).PostCode = TxtPostCode.EditValue.ToString
                DT.Item(0).City = TxtCity.EditValue.ToString
                DT.Item(0).State = TxtState.EditValue.ToString
                DT.Item(0).Country = CmbCountry.EditValue.ToString
                DT.Item(0).MailingAddress = TxtMailingAddress.EditValue.ToString
                DT.Item(0).MPostCode = TxtMailPostcode.EditValue.ToString
                DT.Item(0).MCity = TxtMailCity.EditValue.ToString
                DT.Item(0).MState = TxtMailState.EditValue.ToString
                DT.Item(0).MCountry = CMBMailCountry.EditValue.ToString
                DT.Item(0).ComRegNo = If(TxtCompanyRegNo.EditValue, "N/A").ToString
                DT.Item(0).CorporateName = If(TxtCorporateName.EditValue, "N/A").ToString

                DT.Item(0).EntityType = If(CmbEntityType.EditValue, "N/A").ToString
                DT.Item(0).Department = If(TxtDepartment.EditValue, "N/A").ToString
                DT.Item(0).InceptionDate = If(DtpInceptionDate.EditValue, "1-jan-1900").ToString

                DT.Item(0).CorporateStatus = If(CmbCorpStatus.EditValue, "Others").ToString
                DT.Item(0).CorporateIncomeSource = If(CmbCorpIncomeSource.EditValue, "Others").ToString
                DT.Item(0).IncomeTaxNumber = TxtIncomeTax.EditValue.ToString
                ' The user id and timestamp are always overwritten, and the time comes from
                ' UtilityService rather than the local clock.
                DT.Item(0).LastKeyInBy = SecurityManager.CurrentUser.U_ID
                DT.Item(0).LastKeyInDate = FendarenServices.UtilityService.g_dtSysNow()
                DT.Item(0).Risk = CmbRisk.EditValue.ToString
                DT.Item(0).qClientCode = CmbClientCode.EditValue.ToString
                DT.Item(0).ClientType = CmbClientType.EditValue.ToString
                DT.Item(0).BirthTown = CmbBirthTown.EditValue.ToString
                DT.Item(0).BirthCountry = CmbBirthCountry.EditValue.ToString
                DT.Item(0).ControlPLP = If(CmbPLPCP.EditValue, "Control by other means").ToString
                DT.Item(0).ControlPT = If(CmbPTCP.EditValue, "Other").ToString
                DT.Item(0).ControlPLA = If(CmbPLACP.EditValue, "Other-Equivalent").ToString
                DT.Item(0).TaxDeclare = TaxDeclareCP
                DT.Item(0).TaxDeclareCP = TaxDeclare
                DT.Item(0).RelevantLegalName = If(Me.TxtLegalNameCP.EditValue, "N/A").ToString
                DT.Item(0).qControlPersonCode = If(CmbControlPersonCode.EditValue, "N/A").ToString
                ' The whole DT is sent, so the service receives the edited first row together with
                ' any other changes pending in the table.
                FendarenServices.SDFTranService.UpdateAmla(DT)

                MessageBox.Show("AMLA's Changes Saved.", "Saved", MessageBoxButtons.OK, MessageBoxIcon.Information)

                ' The form is closed before True is returned, so a caller sees the result after
                ' the window has closed.
                Me.Close()
            Else
                ' Builds a new typed row for a fund with no AMLA record yet. The corporate and
                ' control-person fields get fixed placeholders instead of editor values, because
                ' this path saves an individual.
                Dim newDataRow = DT.NewaaAAAAMLAsdfRow
                newDataRow.qFundCode = CmbFundCode.EditValue.ToString
                newDataRow.Salutation = CmbSalutation.EditValue.ToString
                newDataRow.Surname = TxtSurName.EditValue.ToString
                newDataRow.Firstname = TxtFirstName.EditValue.ToString
                newDataRow.OtherName = TxtOtherName.EditValue.ToString
                newDataRow.Gender = CmbGender.EditValue.ToString
                newDataRow.MaritalStatus = CmbMaritalStatus.EditValue.ToString
                newDataRow.Race = CmbRace.EditValue.ToString
                newDataRow.Nationality = CMBNationality.EditValue.ToString
                newDataRow.DateOfBirth = dtDOB.EditValue.ToString
                newDataRow.Religion = CmbReligion.EditValue.ToString
                newDataRow.AnnualIncome = CmbAnnualIncome.EditValue.ToString
                newDataRow.SourceOfIncome = cmbSourceIncome.EditValue.ToString
                newDataRow.ICNumber = TxtICNumber.EditValue.ToString
                newDataRow.Occupation = CboOccupation.EditValue.ToString
                newDataRow.Tel = TxtTel.EditValue.ToString
                newDataRow.Mobile = TxtMobile.EditValue.ToString
                newDataRow.Email = TxtEmail.EditValue.ToString
                newDataRow.Address = TxtAddress.EditValue.ToString
                newDataRow.PostCode = TxtPostCode.EditValue.ToString

                newDataRow.City = TxtCity.EditValue.ToString
                newDataRow.State = TxtState.EditValue.ToString
                newDataRow.Country = CmbCountry.EditValue.ToString
                newDataRow.MailingAddress = TxtMailingAddress.EditValue.ToString
                newDataRow.MPostCode = TxtMailPostcode.EditValue.ToString
                newDataRow.MCity = TxtMailCity.EditValue.ToString
                newDataRow.MState = TxtMailState.EditValue.ToString
                newDataRow.MCountry = CMBMailCountry.EditValue.ToString
                newDataRow.ComRegNo = "N/A"
                newDataRow.CorporateName = "N/A"
                newDataRow.EntityType = "N/A"
                newDataRow.Department = "N/A"
                newDataRow.InceptionDate = "1-jan-1900"

                newDataRow.CorporateStatus = "Others"
                newDataRow.CorporateIncomeSource = "Others"
                newDataRow.IncomeTaxNumber = TxtIncomeTax.EditValue.ToString
                newDataRow.LastKeyInBy = SecurityManager.CurrentUser.U_ID
                newDataRow.LastKeyInDate = FendarenServices.UtilityService.g_dtSysNow()
                newDataRow.Risk = CmbRisk.EditValue.ToString
                newDataRow.qClientCode = CmbClientCode.EditValue.ToString
                newDataRow.ClientType = CmbClientType.EditValue.ToString
                newDataRow.BirthTown = CmbBirthTown.EditValue.ToString
                newDataRow.BirthCountry = CmbBirthCountry.EditValue.ToString
                newDataRow.ControlPLP = "Control by other means"
                newDataRow.ControlPT = "Other"
                newDataRow.ControlPLA = "Other-Equivalent"
                newDataRow.TaxDeclare = "MNT"
                newDataRow.TaxDeclareCP = TaxDeclare
                newDataRow.RelevantLegalName = "N/A"
                newDataRow.qControlPersonCode = "N/A"
                ' The row must be added to DT before UpdateAmla, so the service sees it as a new
                ' insert.
                DT.Rows.Add(newDataRow)
                FendarenServices.SDFTranService.UpdateAmla(DT)


                MessageBox.Show("New Fund AMLA Added.", "Added", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            End If

            ' Reached only when both service calls and the row updates completed without throwing.
            SaveIndividual = True

            Return SaveIndividual
        Catch ex As System.Exception
            ' Rethrow to let the enterprise-level stuff handle this...
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Function


End Class
