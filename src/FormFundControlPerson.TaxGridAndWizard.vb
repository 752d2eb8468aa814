' Runs a wizard that captures a controlling person's personal details, residential and mailing
' addresses and tax residency rows, then saves them through the SDF transaction service. A shared
' counter `i` gates navigation. The Next and Prev handlers set it, and the page-changing handler
' lets a move through only while it is below 1, so a page that fails validation stays put. Leaving
' the first page binds the tax grid to `DTTax` and seeds a blank row when the table is empty, and
' the grid swaps in lookup editors for the focused row. Finish writes the control-person record,
' the address record, a ranked tagging row and the tax rows, then closes the form.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Imports FendarenServiceRef.RS_SDFTran.dsSDFTran

Partial Public Class FormFundControlPerson
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs for each cell the grid shows or edits, but only the focused row gets the lookup
    ''' editors; other rows keep the column's default editor. The country list is fetched from the
    ''' service again on every call for that row, and the repository item is added to the grid's
    ''' collection before it is assigned.
    ''' </summary>
    Private Sub GridView1_CustomRowCellEdit(sender As Object, e As CustomRowCellEditEventArgs) Handles GridView1.CustomRowCellEdit
        Try
            If e.Column.FieldName = "qCountryID" And e.RowHandle = GridView1.FocusedRowHandle Then
                cmbCountryIDCP.DataSource = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData("qCountryID|CountryName", "aaAAACountrySdf", Nothing, Nothing, Nothing, Nothing)
                cmbCountryIDCP.DisplayMember = "qCountryID"
                ' Value and display members are both `qCountryID`, so the cell stores and shows
                ' the same code rather than the `CountryName` column.
                cmbCountryIDCP.ValueMember = "qCountryID"
                GridControl1.RepositoryItems.Add(cmbCountryIDCP)
                e.RepositoryItem = cmbCountryIDCP
            End If

            If e.Column.FieldName = "Reason" And e.RowHandle = GridView1.FocusedRowHandle Then
                ' Reason codes come from a fixed local table instead of the service: A, B or C,
                ' each paired with its explanation. Only the code column is displayed and stored
                ' in the cell.
                Dim dTransferTbl As New DataTable
                dTransferTbl.TableName = "dtTransfer"
                dTransferTbl.Columns.Add("Reason")
                dTransferTbl.Columns.Add("Details")
                dTransferTbl.Rows.Add("A", "The country does not issue TINs")
                dTransferTbl.Rows.Add("B", "No TIN is required")
                dTransferTbl.Rows.Add("C", "Unable to obtain TIN")

                CmbReasonCPLookup.DataSource = dTransferTbl
                CmbReasonCPLookup.ValueMember = "Reason"
                CmbReasonCPLookup.DisplayMember = "Reason"
                GridControl1.RepositoryItems.Add(CmbReasonCPLookup)
                e.RepositoryItem = CmbReasonCPLookup
            End If

        Catch ex As Exception
            ' `HandleException` applies the `PresentationPolicy` and reports whether the exception
            ' should be rethrown; when it returns `False`, the error is handled there and the
            ' event ends quietly.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Called from `Wizard_NextClick` once the first page validates. Both branches bind `DTTax` to
    ''' the grid. An empty table also gets one seeded row through `LoadDataToGrid`, so the user has
    ''' a row to fill in, while a populated table just takes focus.
    ''' </summary>
    Private Sub LoadTax()
        Try
            If DTTax.Rows.Count > 0 Then
                GridControl1.DataSource = DTTax
                GridView1.BestFitColumns()
                GridControl1.Focus()
            Else
                GridControl1.DataSource = DTTax
                GridView1.BestFitColumns()
                LoadDataToGrid()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub LoadDataToGrid()
        Try
            ' Reads the table back from the grid, which `LoadTax` has just bound to `DTTax`, so
            ' the new row lands in the same object the grid displays. The assignment converts
            ' implicitly, so a data source that is not a `DataTable` throws here.
            DTTax = GridControl1.DataSource
            Dim Row As DataRow
            Row = DTTax.NewRow
            ' Key columns come from form state (`m_Code`, `m_Principal`) and the control-person
            ' box, whose `EditValue` must not be `Nothing` or `ToString` throws. The remaining
            ' columns start as empty strings for the user to complete in the grid.
            Row("qFundCode") = m_Code
            Row("Principal") = m_Principal
            Row("ControlPerson") = TxtControlPerson.EditValue.ToString
            Row("qCountryID") = ""
            Row("TIN") = ""
            Row("Reason") = ""
            Row("ReasonDetails") = ""
            DTTax.Rows.Add(Row)
            GridControl1.Focus()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Checking copies the mailing address into the residential fields and locks them. Unchecking
    ''' clears those fields and unlocks them, so unticking discards the copied values rather than
    ''' restoring what was typed before.
    ''' </summary>
    Private Sub CheckEditSameAdd_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckEditSameAdd.CheckedChanged
        Try
            If CheckEditSameAdd.Checked = True Then
                TxtAddress.Text = TxtMailingAddress.Text
                TxtPostcode.Text = TxtMailingPostcode.Text
                CmbCity.SetMyValue(CStr(CmbMailCity.EditValue))
                CmbState.SetMyValue(CStr(CmbMailState.EditValue))
                CmbCountry.SetMyValue(CStr(CMBMailCountry.EditValue))
                EnableControl(False, "Address")
            Else
                TxtAddress.Text = ""
                TxtPostcode.Text = ""
                CmbCity.EditValue = ""
                CmbState.EditValue = ""
                CmbCountry.EditValue = ""
                EnableControl(True, "Address")
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Allows a page change only while `i` is below 1, then increments it, so one move goes through
    ''' per reset. Example: on `WizardPage1` with invalid data, `NextClick` leaves `i` at 1 and this
    ''' cancels the move. With valid data `i` is 0, the move happens and `i` becomes 1, which blocks
    ''' further changes until a button handler resets it.
    ''' </summary>
    Private Sub Wizard_SelectedPageChanging(sender As Object, e As DevExpress.XtraWizard.WizardPageChangingEventArgs) Handles WizardControl1.SelectedPageChanging
        Try
            If i < 1 Then
                i = i + 1
            Else
                e.Cancel = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Sets the gate that `SelectedPageChanging` reads. On page 1 it first forces `i` to 1 and
    ''' clears it only when `dvpPage1` validates, then loads the tax grid. Page 2 never sets 1
    ''' explicitly; `i` is normally already 1 from the previous allowed move, so failing `dvpPage2`
    ''' keeps the page. Any other page always passes.
    ''' </summary>
    Private Sub Wizard_NextClick(sender As Object, e As DevExpress.XtraWizard.WizardCommandButtonClickEventArgs) Handles WizardControl1.NextClick
        Try
            If e.Page.Name = "WizardPage1" Then
                i = 1
                If dvpPage1.Validate Then
                    i = 0
                    LoadTax()
                End If
            ElseIf e.Page.Name = "WizardPage2" Then
                If dvpPage2.Validate Then
                    i = 0
                End If
            Else
                i = 0
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub Wizard_PrevClick(sender As Object, e As DevExpress.XtraWizard.WizardCommandButtonClickEventArgs) Handles WizardControl1.PrevClick
        Try
            ' Going back skips validation; clearing `i` lets the pending page change through.
            i = 0
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Saves in a fixed order: control-person record, address, tagging row, then tax rows, each
    ''' through its own service call. Any exception sets `e.Cancel` so the wizard does not finish,
    ''' and the success message and `Close` are reached only when every step has run.
    ''' </summary>
    Private Sub Wizard_FinishClick(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles WizardControl1.FinishClick
        Try
            Dim DTControl As New aaAAAAmlaControlPersonSdfDataTable
            Dim DTTag As New aaAAAAmlaTaggingSdfDataTable
            Dim max As Integer
            ' Looks up an existing record for this principal and control person. A match is
            ' overwritten in place at row 0; otherwise a new row gets the same field mapping and
            ' is added to the empty returned table before the same update call.
            DTControl = FendarenServiceRef.FendarenServices.SDFTranService.GetAmlaControlPersonByPrincipalAndControlPerson(m_Principal, TxtControlPerson.EditValue.ToString)
            If DTControl.Rows.Count > 0 Then
                DTControl(0).Principal = m_Principal
                DTControl(0).ControlPerson = TxtControlPerson.EditValue.ToString
                DTControl(0).Salutation = CmbSalutation.Text
                DTControl(0).Surname = TxtSurname.EditValue.ToString
                DTControl(0).Firstname = TxtFirstname.EditValue.ToString
                DTControl(0).Othername = TxtOthername.EditValue.ToString
                DTControl(0).Gender = CmbGender.Text
                DTControl(0).MaritalStatus = CmbMaritalStatus.Text
                DTControl(0).Race = CmbRace.Text
                DTControl(0).Nationality = CMBNationality.Text
                ' The date of birth passes through its string form and `CDate`, so parsing follows
                ' the current culture. A `Nothing` value here, or in any field read with
                ' `EditValue.ToString`, throws into the catch below.
                DTControl(0).DateOfBirth = CDate(dtDob.EditValue.ToString)
                DTControl(0).Religion = CmbReligion.Text
                DTControl(0).AnnualIncome = CmbAnnualIncome.Text
                DTControl(0).SourceOfIncome = cmbSourceIncome.Text
                DTControl(0).ICNumber = TxtICPassport.EditValue.ToString
                DTControl(0).Occupation = CmbOccupation.Text
                DTControl(0).Tel = TxtTel.Text
                DTControl(0).Mobile = TxtMobile.Text
                DTControl(0).Email = TxtEmail.Text
                DTControl(0).Address = TxtAddress.EditValue.ToString
                DTControl(0).PostCode = Trim(TxtPostcode.EditValue.ToString)
                DTControl(0).Country = CmbCountry.EditValue.ToString
                DTControl(0).State = CmbState.EditValue.ToString
                DTControl(0).City = CmbCity.EditValue.ToString
                DTControl(0).MailingAddress = TxtMailingAddress.EditValue.ToString
                DTControl(0).MailingPostCode = Trim(TxtMailingPostcode.EditValue.ToString)
                DTControl(0).MailingCountry = CMBMailCountry.EditValue.ToString
                DTControl(0).MailingState = CmbMailState.EditValue.ToString
                DTControl(0).MailingCity = CmbMailCity.EditValue.ToString
                DTControl(0).LastKeyInBy = FendarenServiceRef.SecurityManager.CurrentUser.U_ID
                DTControl(0).LastKeyInDate = FendarenServiceRef.FendarenServices.UtilityService.g_dtSysNow()
                DTControl(0).RelevantLegalName = TxtLegalName.Text
                DTControl(0).BirthCountry = CmbBirthCountry.EditValue.ToString
                DTControl(0).BirthTown = CmbBirthTown.EditValue.ToString
                DTControl(0).ControlPLP = CmbPLPCP.Text
                DTControl(0).ControlPT = CmbPTCP.Text
                DTControl(0).ControlPLA = CmbPLACP.Text
                DTControl(0).TaxDeclare = CmbTaxDeclare.EditValue.ToString
                DTControl(0).Designation = TxtDesignation.Text
                DTControl(0).Department = TxtDepartment.Text
                DTControl(0).IncomeTaxNumber = TxtIncomeTaxNumber.Text
                DTControl(0).RelatedName = TxtRelatedName.Text
                ' Index 3 is the relationship choice whose text comes from the free-text box.
                ' `cmbRelatedRelationship_EditValueChanged` enables that box only for this index.
                If CmbRelatedRelationship.SelectedIndex = 3 Then
                    DTControl(0).RelatedRelationship = TxtOtherRelation.EditValue.ToString
                Else
                    DTControl(0).RelatedRelationship = CmbRelatedRelationship.Text
                End If
                FendarenServiceRef.FendarenServices.SDFTranService.UpdateAmlaControlPerson(DTControl)
            Else
                Dim DRControl As aaAAAAmlaControlPersonSdfRow
                DRControl = DTControl.NewaaAAAAmlaControlPersonSdfRow
                DRControl.Principal = m_Principal
                DRControl.ControlPerson = TxtControlPerson.EditValue.ToString
                DRControl.Salutation = CmbSalutation.Text
                DRControl.Surname = TxtSurname.EditValue.ToString
                DRControl.Firstname = TxtFirstname.EditValue.ToString
                DRControl.Othername = TxtOthername.EditValue.ToString
                DRControl.Gender = CmbGender.Text
                DRControl.MaritalStatus = CmbMaritalStatus.Text
                DRControl.Race = CmbRace.Text
                DRControl.Nationality = CMBNationality.Text
                DRControl.DateOfBirth = CDate(dtDob.EditValue.ToString)
                DRControl.Religion = CmbReligion.Text
                DRControl.AnnualIncome = CmbAnnualIncome.Text
                DRControl.SourceOfIncome = cmbSourceIncome.Text
                DRControl.ICNumber = TxtICPassport.EditValue.ToString
                DRControl.Occupation = CmbOccupation.Text
                DRControl.Tel = TxtTel.Text
                DRControl.Mobile = TxtMobile.Text
                DRControl.Email = TxtEmail.Text
                DRControl.Address = TxtAddress.EditValue.ToString
                DRControl.PostCode = Trim(TxtPostcode.EditValue.ToString)
                DRControl.Country = CmbCountry.EditValue.ToString
                DRControl.State = CmbState.EditValue.ToString
                DRControl.City = CmbCity.EditValue.ToString
                DRControl.MailingAddress = TxtMailingAddress.EditValue.ToString
                DRControl.MailingPostCode = Trim(TxtMailingPostcode.EditValue.ToString)
                DRControl.MailingCountry = CMBMailCountry.EditValue.ToString
                DRControl.MailingState = CmbMailState.EditValue.ToString
                DRControl.MailingCity = CmbMailCity.EditValue.ToString
                DRControl.LastKeyInDate = FendarenServiceRef.FendarenServices.UtilityService.g_dtSysNow()
                DRControl.LastKeyInBy = FendarenServiceRef.SecurityManager.CurrentUser.U_ID
                DRControl.RelevantLegalName = TxtLegalName.Text
                DRControl.BirthTown = CmbBirthTown.EditValue.ToString
                DRControl.BirthCountry = CmbBirthCountry.EditValue.ToString
                DRControl.ControlPLP = CmbPLPCP.Text
                DRControl.ControlPT = CmbPTCP.Text
                DRControl.ControlPLA = CmbPLACP.Text
                DRControl.TaxDeclare = CmbTaxDeclare.EditValue.ToString
                DRControl.Designation = TxtDesignation.Text
                DRControl.Department = TxtDepartment.Text
                DRControl.IncomeTaxNumber = TxtIncomeTaxNumber.Text
                DRControl.RelatedName = TxtRelatedName.Text
                If CmbRelatedRelationship.SelectedIndex = 3 Then
                    DRControl.RelatedRelationship = TxtOtherRelation.EditValue.ToString
                Else
                    DRControl.RelatedRelationship = CmbRelatedRelationship.Text
                End If

                DTControl.Rows.Add(DRControl)
                FendarenServiceRef.FendarenServices.SDFTranService.UpdateAmlaControlPerson(DTControl)
            End If
            ' The address record is keyed by fund code and the control person, which is also
            ' written into the `Principal` column. As with the control-person record, an existing
            ' row is overwritten and a missing one is added.
            DTAddress = FendarenServiceRef.FendarenServices.SDFTranService.GetAddressByFundCodeAndPrincipal(CmbFundCode.EditValue.ToString, TxtControlPerson.EditValue.ToString)
            If DTAddress.Rows.Count > 0 Then
                DTAddress(0).qFundCode = CmbFundCode.EditValue.ToString
                DTAddress(0).Principal = TxtControlPerson.EditValue.ToString
                DTAddress(0).ContactPerson = TxtFirstname.EditValue.ToString
                DTAddress(0).Address = TxtAddress.EditValue.ToString
                DTAddress(0).PostCode = Trim(TxtPostcode.EditValue.ToString)
                DTAddress(0).Country = CmbCountry.EditValue.ToString
                DTAddress(0).State = CmbState.EditValue.ToString
                DTAddress(0).City = CmbCity.EditValue.ToString
                DTAddress(0).MailingAddress = TxtMailingAddress.EditValue.ToString
                DTAddress(0).MailingPostCode = Trim(TxtMailingPostcode.EditValue.ToString)
                DTAddress(0).MailingCountry = CMBMailCountry.EditValue.ToString
                DTAddress(0).MailingCity = CmbMailCity.EditValue.ToString
                DTAddress(0).MailingState = CmbMailState.EditValue.ToString
                DTAddress(0).Email = TxtEmail.Text
                ' Fields the form does not collect are written as empty strings, on update and
                ' insert alike.
                DTAddress(0).Website = ""
                DTAddress(0).Tel = TxtTel.Text
                DTAddress(0).Fax = ""
                DTAddress(0).IC = TxtICPassport.Text
                DTAddress(0).KWSPCode = ""
                DTAddress(0).HiddenName1 = ""
                DTAddress(0).HiddenName2 = ""
                DTAddress(0).HiddenAdd1 = ""
                DTAddress(0).HiddenAdd2 = ""
                DTAddress(0).HiddenAdd3 = ""
                FendarenServiceRef.FendarenServices.SDFTranService.UpdateAddress(DTAddress)
            Else
                Dim DRAdd As aaAAAAddressSdfRow
                DRAdd = DTAddress.NewaaAAAAddressSdfRow
                DRAdd.qFundCode = CmbFundCode.EditValue.ToString
                DRAdd.Principal = TxtControlPerson.EditValue.ToString
                DRAdd.ContactPerson = TxtFirstname.EditValue.ToString
                DRAdd.Address = TxtAddress.EditValue.ToString
                DRAdd.PostCode = Trim(TxtPostcode.EditValue.ToString)
                DRAdd.Country = CmbCountry.EditValue.ToString
                DRAdd.State = CmbState.EditValue.ToString
                DRAdd.City = CmbCity.EditValue.ToString
                DRAdd.MailingAddress = TxtMailingAddress.EditValue.ToString
                DRAdd.MailingPostCode = Trim(TxtMailingPostcode.EditValue.ToString)
                DRAdd.MailingCountry = CMBMailCountry.EditValue.ToString
                DRAdd.MailingState = CmbMailState.EditValue.ToString
                DRAdd.MailingCity = CmbMailCity.EditValue.ToString
                DRAdd.Email = TxtEmail.Text
                DRAdd.Website = ""
                DRAdd.Tel = TxtTel.Text
                DRAdd.Fax = ""
                DRAdd.IC = TxtICPassport.Text
                DRAdd.KWSPCode = ""
                DRAdd.HiddenName1 = ""
                DRAdd.HiddenName2 = ""
                DRAdd.HiddenAdd1 = ""
                DRAdd.HiddenAdd2 = ""
                DRAdd.HiddenAdd3 = ""
                DTAddress.Rows.Add(DRAdd)
                FendarenServiceRef.FendarenServices.SDFTranService.UpdateAddress(DTAddress)
            End If

            ' All tagging rows for the fund are fetched so a new row can take the next rank: the
            ' highest existing `Rank` plus one, or 1 when the fund has none. Example: ranks 1, 2
            ' and 5 give Max 5 and a new rank of 6.
            DTTag = FendarenServiceRef.FendarenServices.SDFTranService.GetAmlaTaggingByFundCode(CmbFundCode.EditValue.ToString)

            max = 0
            If DTTag.Rows.Count > 0 Then
                ' `Compute` returns an `Object`; the addition and the assignment to `max` rely on
                ' late-bound conversion to `Integer`.
                max = DTTag.Compute("Max(Rank)", "") + 1
            Else
                max = 1
            End If

            Dim DTTagTemp As New aaAAAAmlaTaggingSdfDataTable
            ' A tagging row is added only when none exists for this fund, principal and control
            ' person, so saving the same person again keeps the rank it already has. The new row
            ' goes into `DTTag`, which still holds the fund's existing tags, and that whole table
            ' is passed to `UpdateAmlaTagging`.
            DTTagTemp = FendarenServiceRef.FendarenServices.SDFTranService.GetAmlaTaggingByFundCodeAndPrincipalAndControlPerson(CmbFundCode.EditValue.ToString, TxtPrincipal.EditValue.ToString, TxtControlPerson.EditValue.ToString)
            If DTTagTemp.Rows.Count <= 0 Then
                Dim DRTag As aaAAAAmlaTaggingSdfRow
                DRTag = DTTag.NewaaAAAAmlaTaggingSdfRow
                DRTag.qFundCode = m_Code
                DRTag.Principal = m_Principal
                DRTag.ControlPerson = TxtControlPerson.EditValue.ToString
                DRTag.Rank = max
                DTTag.Rows.Add(DRTag)
                FendarenServiceRef.FendarenServices.SDFTranService.UpdateAmlaTagging(DTTag)
            End If

            ' Tax rows are sent only while the grid is enabled; `DTTax` is the table `LoadTax`
            ' bound and the user edited.
            If GridControl1.Enabled Then
                FendarenServiceRef.FendarenServices.SDFTranService.UpdateAmlaTaxPayer(DTTax)
            End If

            MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Close()
        Catch ex As Exception
            ' Cancelling keeps the wizard on screen after a failure in any save above, before the
            ' policy decides whether to rethrow.
            e.Cancel = True
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the IC/passport box loses focus. Lengths 12 and 14 are read as an IC whose first
    ''' six characters are a yyMMdd birth date; other lengths leave the date untouched, and any
    ''' non-numeric part exits without a message.
    ''' </summary>
    Private Sub TxtICNumber_EditChanged(sender As System.Object, e As System.EventArgs) Handles TxtICPassport.Leave
        Try
            If TxtICPassport.Text.Length = 12 Or TxtICPassport.Text.Length = 14 Then
                Dim sDateOfBirth As String = TxtICPassport.EditValue.ToString.Substring(0, 6)
                Dim sShortYear As String = sDateOfBirth.ToString.Substring(0, 2)
                ' The current two-digit year, cut from today's yyMMdd string and converted to
                ' `Integer` implicitly.
                Dim iSysYear As Integer = DateTime.Today.ToString("yyMMdd").Substring(0, 2)
                Dim intDateOfBirth As Integer
                If IsNumeric(sShortYear) Then
                    ' Century rule: a birth year above the current two-digit year is taken as
                    ' 19xx, otherwise as 20xx. Example: with a current year of 24, a prefix of 85
                    ' gives -61 and 1985, while 10 gives 14 and 2010. A prefix equal to the
                    ' current year yields 20xx.
                    Dim iDiff As Double = iSysYear - sShortYear
                    If iDiff < 0 Then
                        intDateOfBirth = CInt("19" + sShortYear)
                    Else
                        intDateOfBirth = CInt("20" + sShortYear)
                    End If
                Else
                    Exit Sub
                End If

                If Not IsNumeric(sDateOfBirth.Substring(2, 2)) Then
                    Exit Sub
                End If
                Dim iMonth As Integer = sDateOfBirth.Substring(2, 2)

                If Not IsNumeric(sDateOfBirth.Substring(4, 2)) Then
                    Exit Sub
                End If
                Dim iDay As Integer = sDateOfBirth.Substring(4, 2)

                ' Only coarse bounds are checked here. A day that does not exist in its month,
                ' such as 31 in a 30-day month, passes this test and makes the `Date` constructor
                ' throw into the catch, leaving the previous date in place.
                If intDateOfBirth < 1753 Or intDateOfBirth > 9999 Or iMonth < 1 Or iMonth > 12 Or iDay < 1 Or iDay > 31 Then
                    Exit Sub
                End If

                dtDob.DateTime = New Date(intDateOfBirth, iMonth, iDay)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Index 3 unlocks the free-text relation box and highlights it. Any other index locks the box,
    ''' greys it and clears its text. `Wizard_FinishClick` reads the box only when index 3 is
    ''' selected and otherwise saves the combo's text.
    ''' </summary>
    Private Sub cmbRelatedRelationship_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles CmbRelatedRelationship.EditValueChanged
        Try
            Dim index As Integer = CmbRelatedRelationship.SelectedIndex
            Select Case index
                Case 3
                    TxtOtherRelation.Enabled = True
                    TxtOtherRelation.BackColor = Color.LightGoldenrodYellow
                Case Else
                    TxtOtherRelation.Enabled = False
                    TxtOtherRelation.Text = ""
                    TxtOtherRelation.BackColor = Color.LightGray
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
