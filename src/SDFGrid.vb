' Lists the rows of a database table described by an auto-wizard definition and lets the user
' search, add, edit, delete, refresh and export them. InitUC must run first: it loads the wizard
' header into DTWizard and the field list into DTFields, builds one banded grid column per field,
' and then calls FillGrid. FillGrid builds a SELECT from the wizard's table name and binds the
' first result table to GridMain. The New, double-click/Edit and Delete handlers read
' DTWizard.Item(0) and act on the focused grid row. Each of them reloads the grid afterwards. Two
' specific table names open dedicated forms instead of the generic FormRecord.
Imports FendarenServiceRef
Public Class SDFGrid
    ''' <summary>
    ''' Field definitions for the wizard, one row per grid column. InitUC replaces this table, and
    ''' it is passed unchanged to FormRecord, so the record form works from the same field list the
    ''' grid was built from.
    ''' </summary>
    Private DTFields As New FendarenServiceRef.RS_AutoWizard.dsClAutoWizard._AutoWizardFieldDataTable
    ''' <summary>
    ''' Wizard header. The code only ever reads row 0, which supplies the title, table name, search
    ''' fields and primary key columns. Until InitUC has loaded a row, any call to Item(0) throws,
    ''' and that exception goes to the presentation exception policy.
    ''' </summary>
    Private DTWizard As New FendarenServiceRef.RS_AutoWizard.dsClAutoWizard._AutoWizardDataTable

    Public Sub InitUC(ByVal AutoWizardID As String)
        Try
            ' A Nothing result and an empty table are both treated as an unknown wizard. A message
            ' is shown and the method returns before any column is built or the grid is filled.
            DTWizard = FendarenServices.AutoWizardService.GetAutoWizardByID(AutoWizardID)
            If DTWizard Is Nothing Then
                MsgBox(MYLanguage.Str_WizardNotExists)
                Exit Sub
            ElseIf DTWizard.Count = 0 Then
                MsgBox(MYLanguage.Str_WizardNotExists)
                Exit Sub
            End If
            ' The same translated title is used three times: for the label, the window caption and
            ' the caption of the single grid band.
            LblTitle.Text = ConvertDataLanguage(DTWizard.Item(0).AW_Title)
            Me.Text = ConvertDataLanguage(DTWizard.Item(0).AW_Title)
            GridBand1.Caption = ConvertDataLanguage(DTWizard.Item(0).AW_Title)

            ' Columns are added in the row order of the field table. Name and FieldName both take
            ' AWF_FieldName, so each column shows the data-table column of that name from
            ' FillGrid's query.
            DTFields = FendarenServices.AutoWizardService.GetFieldByAutoWizardID(AutoWizardID)
            Dim newCol As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
            Dim i As Integer
            For i = 0 To DTFields.Rows.Count - 1
                newCol = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
                newCol.Caption = ConvertDataLanguage(DTFields(i).AWF_Title)
                newCol.Visible = DTFields(i).AWF_VisibleGrid
                newCol.Name = DTFields(i).AWF_FieldName
                ' Bound means the column takes its value from the data source through FieldName,
                ' rather than through an unbound-data event.
                newCol.UnboundType = DevExpress.Data.UnboundColumnType.Bound
                ' Every generated column starts at the same fixed width of 100, whatever its
                ' content.
                newCol.Width = 100
                newCol.FieldName = DTFields(i).AWF_FieldName
                GridBand1.Columns.Add(newCol)
            Next
            ' FillGrid is called with no search text, so the whole table is loaded.
            FillGrid()
        Catch ex As Exception
            ' The exception policy decides what happens next. When it returns True the exception
            ' is rethrown to the caller. When it returns False the exception is swallowed and the
            ' method simply ends. Every handler in this class uses the same pattern.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub FillGrid(Optional ByVal Searchtext As String = "")
        Try
            Dim i As Integer
            ' The table name comes straight from the wizard row. Every grid load therefore reads
            ' all columns of that table, and the generated columns pick out the ones they name.
            Dim qstring As String = "Select * from " & DTWizard.Item(0).AW_TableName
            ' A non-empty search text adds a WHERE clause. AW_SearchField is split on commas, and
            ' each field gets its own LIKE test; the tests are joined with OR. Example: fields
            ' "Code,Name" and text O'Neil give "Where Code like 'O''Neil' or Name like 'O''Neil'".
            ' No wildcards are added, so partial matches need % inside the text itself.
            If Searchtext <> "" Then
                Dim Items() As String
                Items = DTWizard.Item(0).AW_SearchField.Split(",")
                If Items.Length > 0 Then
                    qstring &= " Where "
                    For i = 0 To Items.Length - 1
                        If i > 0 Then
                            qstring &= " or "
                        End If
                        ' Doubling each single quote keeps the search text inside one SQL string
                        ' literal. The field names are inserted exactly as they are stored in the
                        ' wizard row.
                        qstring &= Items(i) & " like '" & Replace(Searchtext, "'", "''") & "'"
                    Next
                End If
            End If

            Dim ds As New DataSet
            ds = FendarenServices.CommonService.RunQuery(qstring)
            ' Only the first returned table is bound. If the result has no tables, the grid keeps
            ' whatever data source it had before.
            If ds.Tables.Count > 0 Then
                GridMain.DataSource = ds.Tables(0)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The action depends on the wizard's table name. The first special name opens an empty
    ''' FormFundAMLA. The second special name only shows an error message and adds nothing. Every
    ''' other table opens FormRecord with an empty key string, where editing passes the focused
    ''' row's key.
    ''' </summary>
    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        Try
            If DTWizard.Item(0).AW_TableName = "aaAAAAMLASdf" Then
                Dim fAMLA As New FormFundAMLA
                fAMLA.ShowDialog()
                ' The grid is reloaded whenever the dialog closes, whatever the dialog result.
                FillGrid()
            ElseIf DTWizard.Item(0).AW_TableName = "aaAAAAmlaControlPersonSdf" Then
                MsgBox("Kindly Setup Fund Amla first in Fund Wizard", MsgBoxStyle.Critical, MYLanguage.Str_Error)
                Exit Sub
            Else
                Dim newwiz As New FormRecord
                newwiz.Init(DTWizard, DTFields, AutoWizard.UserID, "")
                newwiz.ShowDialog()
                ' A form shown with ShowDialog is not disposed when it closes, so it is disposed
                ' here by hand.
                newwiz.Dispose()
                FillGrid()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Opens the focused row for editing. The check for a handle above -1 skips the case of no
    ''' focused row and also skips DevExpress group rows, whose handles are negative. Each branch
    ''' shows its form modally and reloads the grid once the form closes.
    ''' </summary>
    Private Sub GridMain_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridMain.DoubleClick
        Try
            If GridBand1.View.FocusedRowHandle > -1 Then
                If DTWizard.Item(0).AW_TableName = "aaAAAAMLASdf" Then
                    Dim fAMLA As New FormFundAMLA
                    Dim DTAMLA As New FendarenServiceRef.RS_SDFTran.dsSDFTran.aaAAAAMLAsdfDataTable
                    ' Only the fund code is taken from the grid, as the display text of the
                    ' qFundCode cell. The full record is fetched again from the service, so the
                    ' form shows the stored values. Every control is then filled from the first
                    ' returned row.
                    DTAMLA = FendarenServices.SDFTranService.GetAmlaByFundCode(BandedGridView1.GetRowCellDisplayText(BandedGridView1.FocusedRowHandle, "qFundCode"))
                    fAMLA.CmbFundCode.SetMyValue(DTAMLA(0).qFundCode)
                    fAMLA.CmbClientCode.SetMyValue(DTAMLA(0).qClientCode)
                    fAMLA.CmbClientType.EditValue = DTAMLA(0).ClientType
                    fAMLA.CmbControlPersonCode.SetMyValue(DTAMLA(0).qControlPersonCode)

                    fAMLA.CmbSalutation.EditValue = DTAMLA(0).Salutation

                    fAMLA.TxtSurName.EditValue = DTAMLA(0).Surname
                    fAMLA.TxtFirstName.EditValue = DTAMLA(0).Firstname
                    fAMLA.TxtOtherName.EditValue = DTAMLA(0).OtherName
                    fAMLA.CmbGender.EditValue = DTAMLA(0).Gender
                    fAMLA.CmbMaritalStatus.EditValue = DTAMLA(0).MaritalStatus
                    fAMLA.CmbRace.EditValue = DTAMLA(0).Race
                    fAMLA.CMBNationality.EditValue = DTAMLA(0).Nationality
                    fAMLA.dtDOB.EditValue = DTAMLA(0).DateOfBirth
                    fAMLA.CmbReligion.EditValue = DTAMLA(0).Religion
                    fAMLA.CmbAnnualIncome.EditValue = DTAMLA(0).AnnualIncome
                    fAMLA.cmbSourceIncome.EditValue = DTAMLA(0).SourceOfIncome
                    fAMLA.TxtICNumber.EditValue = DTAMLA(0).ICNumber
                    fAMLA.CboOccupation.EditValue = DTAMLA(0).Occupation

                    fAMLA.TxtTel.EditValue = DTAMLA(0).Tel
                    fAMLA.TxtMobile.EditValue = DTAMLA(0).Mobile
                    fAMLA.TxtEmail.EditValue = DTAMLA(0).Email
                    fAMLA.TxtAddress.EditValue = DTAMLA(0).Address
                    fAMLA.TxtPostCode.EditValue = DTAMLA(0).PostCode
                    fAMLA.TxtCity.SetMyValue(DTAMLA(0).City)
                    fAMLA.TxtState.SetMyValue(DTAMLA(0).State)
                    fAMLA.CmbCountry.SetMyValue(DTAMLA(0).Country)
                    fAMLA.TxtMailingAddress.EditValue = DTAMLA(0).MailingAddress
                    fAMLA.TxtMailPostcode.EditValue = DTAMLA(0).MPostCode
                    fAMLA.TxtMailCity.SetMyValue(DTAMLA(0).MCity)
                    fAMLA.TxtMailState.SetMyValue(DTAMLA(0).MState)
                    fAMLA.CMBMailCountry.SetMyValue(DTAMLA(0).MCountry)
                    fAMLA.TxtCompanyRegNo.EditValue = DTAMLA(0).ComRegNo
                    fAMLA.TxtCorporateName.EditValue = DTAMLA(0).CorporateName
                    fAMLA.CmbEntityType.EditValue = DTAMLA(0).EntityType
                    fAMLA.TxtDepartment.EditValue = DTAMLA(0).Department
                    fAMLA.DtpInceptionDate.EditValue = DTAMLA(0).InceptionDate
                    fAMLA.CmbCorpStatus.EditValue = DTAMLA(0).CorporateStatus
                    fAMLA.CmbCorpIncomeSource.EditValue = DTAMLA(0).CorporateIncomeSource
                    fAMLA.TxtIncomeTax.EditValue = DTAMLA(0).IncomeTaxNumber
                    fAMLA.CmbRisk.EditValue = DTAMLA(0).Risk
                    fAMLA.CmbBirthTown.SetMyValue(DTAMLA(0).BirthTown)
                    fAMLA.CmbBirthCountry.SetMyValue(DTAMLA(0).BirthCountry)

                    ' The declaration boxes hold sentences; the saves store the code of the position picked.
                    Dim strTaxCodes() As String = {"MNT", "MT", "NMNT", "NMT"}
                    ' Array.IndexOf returns -1 for a code that is not in the list, and a
                    ' SelectedIndex of -1 leaves the box with no selection. Example: "NMNT" gives
                    ' index 2, the third item. The order of strTaxCodes must therefore match the
                    ' order of the items in each declaration box.
                    fAMLA.CmbTaxDeclare.SelectedIndex = Array.IndexOf(strTaxCodes, DTAMLA(0).TaxDeclareCP)
                    ' The control-person controls are filled from the same columns of the same row
                    ' as the principal controls above, so both sets show identical personal
                    ' values. The only inputs unique to this set are ControlPLP/PT/PLA, the two
                    ' tax declarations and RelevantLegalName.
                    fAMLA.CmbSalutationCP.EditValue = DTAMLA(0).Salutation
                    fAMLA.TxtSurnameCP.EditValue = DTAMLA(0).Surname
                    fAMLA.TxtFirstnameCP.EditValue = DTAMLA(0).Firstname
                    fAMLA.TxtOthernameCP.EditValue = DTAMLA(0).OtherName
                    fAMLA.CmbGenderCP.EditValue = DTAMLA(0).Gender

                    fAMLA.CmbMaritalStatusCP.EditValue = DTAMLA(0).MaritalStatus
                    fAMLA.CmbRaceCP.EditValue = DTAMLA(0).Race
                    fAMLA.CmbNationalityCP.EditValue = DTAMLA(0).Nationality
                    fAMLA.dtDobCP.EditValue = DTAMLA(0).DateOfBirth
                    fAMLA.CmbReligionCP.EditValue = DTAMLA(0).Religion
                    fAMLA.CmbAnnualIncomeCP.EditValue = DTAMLA(0).AnnualIncome
                    fAMLA.CmbSourceIncomeCP.EditValue = DTAMLA(0).SourceOfIncome
                    fAMLA.TxtICNumberCP.EditValue = DTAMLA(0).ICNumber
                    fAMLA.CmbOccupationCP.EditValue = DTAMLA(0).Occupation
                    fAMLA.TxtTelCP.EditValue = DTAMLA(0).Tel
                    fAMLA.TxtMobileCP.EditValue = DTAMLA(0).Mobile
                    fAMLA.TxtEmailCP.EditValue = DTAMLA(0).Email
                    fAMLA.TxtAddressCP.EditValue = DTAMLA(0).Address
                    fAMLA.TxtPostcodeCP.EditValue = DTAMLA(0).PostCode
                    fAMLA.CmbCityCP.SetMyValue(DTAMLA(0).City)
                    fAMLA.CmbStateCP.SetMyValue(DTAMLA(0).State)
                    fAMLA.CmbCountryCP.SetMyValue(DTAMLA(0).Country)
                    fAMLA.TxtMailAddressCP.EditValue = DTAMLA(0).MailingAddress
                    fAMLA.TxtMailPostcodeCP.EditValue = DTAMLA(0).MPostCode
                    fAMLA.CmbMailCityCP.SetMyValue(DTAMLA(0).MCity)


                    fAMLA.CmbMailStateCP.SetMyValue(DTAMLA(0).MState)

                    fAMLA.CmbMailCountryCP.SetMyValue(DTAMLA(0).MCountry)
                    fAMLA.TxtIncomeTaxCP.EditValue = DTAMLA(0).IncomeTaxNumber
                    fAMLA.CmbRiskCP.EditValue = DTAMLA(0).Risk
                    fAMLA.CmbBirthTownCP.SetMyValue(DTAMLA(0).BirthTown)
                    fAMLA.CmbBirthCountryCP.SetMyValue(DTAMLA(0).BirthCountry)

                    fAMLA.CmbPLPCP.EditValue = DTAMLA(0).ControlPLP
                    fAMLA.CmbPTCP.EditValue = DTAMLA(0).ControlPT
                    fAMLA.CmbPLACP.EditValue = DTAMLA(0).ControlPLA
                    fAMLA.CmbTaxDeclareCP.SelectedIndex = Array.IndexOf(strTaxCodes, DTAMLA(0).TaxDeclareCP)
                    ' This box is driven by TaxDeclare, while the two boxes above are driven by
                    ' TaxDeclareCP, and all three use the same code list.
                    fAMLA.CmbTaxDeclareCPR.SelectedIndex = Array.IndexOf(strTaxCodes, DTAMLA(0).TaxDeclare)
                    fAMLA.TxtLegalNameCP.EditValue = DTAMLA(0).RelevantLegalName
                    Dim ss As String
                    ss = BandedGridView1.GetRowCellDisplayText(BandedGridView1.FocusedRowHandle, "qFundCode")

                    Dim bamla As Boolean
                    bamla = True


                    ' The three keys are handed to the form through its setters before it is
                    ' shown, and they come from the fetched row, not from the grid. The flag
                    ' passed to SetBAmla is always True on this path.
                    fAMLA.SetFundCode(DTAMLA(0).qFundCode)
                    fAMLA.SetClientCode(DTAMLA(0).qClientCode)
                    fAMLA.SetCPCode(DTAMLA(0).qControlPersonCode)
                    fAMLA.SetBAmla(bamla)
                    fAMLA.ShowDialog()
                    FillGrid()

                ElseIf DTWizard.Item(0).AW_TableName = "aaAAAAmlaControlPersonSdf" Then
                    ' A control-person row is identified by two grid cells together, Principal and
                    ' ControlPerson. Both display texts are passed to the service lookup, and the
                    ' form is filled from the first row it returns.
                    Dim frm As New FormFundControlPerson
                    Dim DTFUNDCP As New FendarenServiceRef.RS_SDFTran.dsSDFTran.aaAAAAmlaControlPersonSdfDataTable
                    DTFUNDCP = FendarenServices.SDFTranService.GetAmlaControlPersonByPrincipalAndControlPerson(BandedGridView1.GetRowCellDisplayText(BandedGridView1.FocusedRowHandle, "Principal"), BandedGridView1.GetRowCellDisplayText(BandedGridView1.FocusedRowHandle, "ControlPerson"))

                    frm.TxtPrincipal.EditValue = DTFUNDCP(0).Principal
                    frm.TxtControlPerson.EditValue = DTFUNDCP(0).ControlPerson
                    frm.CmbSalutation.EditValue = DTFUNDCP(0).Salutation
                    frm.TxtSurname.EditValue = DTFUNDCP(0).Surname
                    frm.TxtFirstname.EditValue = DTFUNDCP(0).Firstname
                    frm.TxtOthername.EditValue = DTFUNDCP(0).Othername
                    frm.CmbGender.EditValue = DTFUNDCP(0).Gender
                    frm.CmbMaritalStatus.EditValue = DTFUNDCP(0).MaritalStatus
                    frm.CmbRace.EditValue = DTFUNDCP(0).Race
                    frm.CMBNationality.EditValue = DTFUNDCP(0).Nationality
                    frm.dtDob.EditValue = DTFUNDCP(0).DateOfBirth
                    frm.CmbReligion.EditValue = DTFUNDCP(0).Religion
                    frm.CmbAnnualIncome.EditValue = DTFUNDCP(0).AnnualIncome
                    frm.cmbSourceIncome.EditValue = DTFUNDCP(0).SourceOfIncome
                    frm.TxtICPassport.EditValue = DTFUNDCP(0).ICNumber
                    frm.CmbOccupation.EditValue = DTFUNDCP(0).Occupation
                    frm.TxtTel.EditValue = DTFUNDCP(0).Tel
                    frm.TxtMobile.EditValue = DTFUNDCP(0).Mobile
                    frm.TxtEmail.EditValue = DTFUNDCP(0).Email
                    frm.TxtAddress.EditValue = DTFUNDCP(0).Address
                    frm.TxtPostcode.EditValue = DTFUNDCP(0).PostCode
                    frm.CmbCity.SetMyValue(DTFUNDCP(0).City)
                    frm.CmbState.SetMyValue(DTFUNDCP(0).State)
                    frm.CmbCountry.SetMyValue(DTFUNDCP(0).Country)
                    frm.TxtMailingAddress.EditValue = DTFUNDCP(0).MailingAddress
                    frm.TxtMailingPostcode.EditValue = DTFUNDCP(0).MailingPostCode
                    frm.CmbMailCity.SetMyValue(DTFUNDCP(0).MailingCity)
                    frm.CmbMailState.SetMyValue(DTFUNDCP(0).MailingState)
                    frm.CMBMailCountry.SetMyValue(DTFUNDCP(0).MailingCountry)
                    frm.TxtDepartment.EditValue = DTFUNDCP(0).Department
                    frm.TxtDesignation.EditValue = DTFUNDCP(0).Designation
                    frm.TxtIncomeTaxNumber.EditValue = DTFUNDCP(0).IncomeTaxNumber
                    frm.CmbBirthTown.SetMyValue(DTFUNDCP(0).BirthTown)
                    frm.CmbBirthCountry.SetMyValue(DTFUNDCP(0).BirthCountry)
                    frm.CmbPLPCP.EditValue = DTFUNDCP(0).ControlPLP
                    frm.CmbPTCP.EditValue = DTFUNDCP(0).ControlPT
                    frm.CmbPLACP.EditValue = DTFUNDCP(0).ControlPLA
                    frm.CmbTaxDeclare.EditValue = DTFUNDCP(0).TaxDeclare
                    frm.TxtLegalName.EditValue = DTFUNDCP(0).RelevantLegalName
                    frm.TxtRelatedName.EditValue = DTFUNDCP(0).RelatedName
                    frm.CmbRelatedRelationship.EditValue = DTFUNDCP(0).RelatedRelationship

                    Dim ss As String
                    ss = BandedGridView1.GetRowCellDisplayText(BandedGridView1.FocusedRowHandle, "qFundCode")
                    ' The fund code is taken from the grid's qFundCode display text, while the
                    ' principal and control-person keys below are taken from the fetched row.
                    frm.SetFundCode(ss)
                    ss = BandedGridView1.GetRowCellDisplayText(BandedGridView1.FocusedRowHandle, "Principal")
                    ss = BandedGridView1.GetRowCellDisplayText(BandedGridView1.FocusedRowHandle, "ControlPerson")

                    frm.SetPrincipal(DTFUNDCP(0).Principal)
                    frm.SetControlPerson(DTFUNDCP(0).ControlPerson)
                    frm.ShowDialog()
                    FillGrid()
                Else
                    Dim details As New FormRecord
                    Dim i As Integer
                    Dim itemcode As String = ""
                    ' AW_PrimaryKey is a comma-separated list of column names. The focused row's
                    ' values for those columns are joined with commas in the same order. Example:
                    ' key "FundCode,ClientCode" with values F01 and C9 gives "F01,C9", which
                    ' FormRecord.Init receives as the record to open.
                    Dim wirtingitem() As String = DTWizard.Item(0).AW_PrimaryKey.Split(",")
                    For i = 0 To wirtingitem.Length - 1
                        If itemcode <> "" Then itemcode &= ","
                        itemcode &= CStr(GridBand1.View.GetDataRow(GridBand1.View.FocusedRowHandle).Item(wirtingitem(i)))
                    Next
                    Dim srow As Integer
                    ' The row handle is a position in the view, not a record identity. Restoring
                    ' it after the reload puts focus back at the same position, which holds the
                    ' same record only if the reloaded order is unchanged.
                    srow = GridBand1.View.FocusedRowHandle()
                    details.Init(DTWizard, DTFields, AutoWizard.UserID, itemcode)
                    details.ShowDialog()
                    details.Dispose()
                    FillGrid()
                    GridBand1.View.FocusedRowHandle() = srow
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the focused row after the user confirms. The confirmation shows the comma-joined
    ''' key. The DELETE statement matches every key column with AND, and each value is quoted by
    ''' GetStr. Example: keys FundCode,ClientCode with values F01 and C9 give "Delete from T Where
    ''' FundCode='F01' and ClientCode='C9'".
    ''' </summary>
    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        Try
            Dim sErr As String = ""
            If GridBand1.View.FocusedRowHandle > -1 Then
                Dim wirtingitem() As String = DTWizard.Item(0).AW_PrimaryKey.Split(",")
                Dim i As Integer
                Dim itemcode As String = ""
                ' itemcodes(i) holds the value of key column wirtingitem(i), so both arrays keep
                ' the same order.
                Dim itemcodes(wirtingitem.Length - 1) As String
                For i = 0 To wirtingitem.Length - 1
                    If itemcode <> "" Then itemcode &= ","
                    ' ToString turns a DBNull key cell into an empty string, so that column is
                    ' matched against ''.
                    itemcodes(i) = GridBand1.View.GetDataRow(GridBand1.View.FocusedRowHandle).Item(wirtingitem(i)).ToString
                    itemcode &= itemcodes(i)
                Next
                If MessageBox.Show(MYLanguage.Str_DeleteRequest & itemcode & "?", MYLanguage.Btn_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    Dim qstatuschange As String = "Delete from " & DTWizard.Item(0).AW_TableName
                    qstatuschange &= " Where "
                    For i = 0 To wirtingitem.Length - 1
                        If i > 0 Then
                            qstatuschange &= " and "
                        End If
                        qstatuschange &= wirtingitem(i) & "=" & GetStr(itemcodes(i))
                    Next

                    ' The service reports failure through sErr. An empty sErr is treated as
                    ' success, and only then is the grid reloaded and the focus position restored.
                    ' Any other value is shown as an error, and the grid is left as it was.
                    FendarenServices.CommonService.RunAction(qstatuschange, sErr)
                    If sErr = "" Then
                        Dim srow As Integer
                        srow = GridBand1.View.FocusedRowHandle()
                        FillGrid()
                        GridBand1.View.FocusedRowHandle() = srow
                    Else
                        MessageBox.Show(sErr, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Wraps a value in single quotes and doubles any embedded quote, for example O'Neil becomes
    ''' 'O''Neil'. Delete uses it for every key value, so numeric keys are compared as string
    ''' literals too.
    ''' </summary>
    Private Function GetStr(ByVal Str As String) As String
        Return "'" & Replace(Str, "'", "''") & "'"
    End Function

    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        Try
            ' Calls the double-click handler directly, so Edit behaves exactly like a
            ' double-click, including the check for a focused row.
            GridMain_DoubleClick(Me, New EventArgs)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRefresh.Click
        Try
            ' Reloads with no search text, so the whole table is shown again.
            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExcel.Click
        Try
            Dim exTarget As New SaveFileDialog
            exTarget.Filter = "Excel SpreadSheet (*.xls)|*.xls"
            ' The dialog result is not checked. A cancelled fresh dialog leaves FileName empty,
            ' and that empty test is what skips the export.
            exTarget.ShowDialog()
            If exTarget.FileName <> "" Then
                ' The export comes from the view, so it uses the grid's columns and rows rather
                ' than the raw query table.
                GridBand1.View.ExportToXls(exTarget.FileName)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' AppyUIText must run after InitializeComponent, because the buttons it labels are created
    ''' there.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AppyUIText()
    End Sub

    ''' <summary>
    ''' Only BtnNew gets visible text. The other buttons get tooltips only, all taken from the
    ''' MYLanguage strings.
    ''' </summary>
    Private Sub AppyUIText()
        BtnNew.Text = MYLanguage.Btn_New
        BtnNew.ToolTipText = MYLanguage.Btn_New
        BtnEdit.ToolTipText = MYLanguage.Btn_Edit
        BtnRefresh.ToolTipText = MYLanguage.Btn_Refresh
        BtnDelete.ToolTipText = MYLanguage.Btn_Delete
        BtnExcel.ToolTipText = MYLanguage.Str_ExportExcel
    End Sub
End Class
