Partial Class FormFundAMLA
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormFundAMLA))
        Me.GridControl1.TabIndex = 111
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcClientCode, Me.gcControlPersonCode, Me.gcCountry, Me.gcTIN, Me.gcReason, Me.gcReasonDetails})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        '
        'gcClientCode
        '
        Me.gcClientCode.Caption = "ClientCode"
        Me.gcClientCode.FieldName = "qClientCode"
        Me.gcClientCode.Name = "gcClientCode"
        Me.gcClientCode.Visible = True
        Me.gcClientCode.VisibleIndex = 0
        '
        'gcControlPersonCode
        '
        Me.gcControlPersonCode.Caption = "ControlPersonCode"
        Me.gcControlPersonCode.FieldName = "qControlPersonCode"
        Me.gcControlPersonCode.Name = "gcControlPersonCode"
        Me.gcControlPersonCode.Visible = True
        Me.gcControlPersonCode.VisibleIndex = 1
        '
        'gcCountry
        '
        Me.gcCountry.Caption = "Country"
        Me.gcCountry.FieldName = "qCountryID"
        Me.gcCountry.Name = "gcCountry"
        Me.gcCountry.Visible = True
        Me.gcCountry.VisibleIndex = 2
        '
        'gcTIN
        '
        Me.gcTIN.Caption = "TIN"
        Me.gcTIN.FieldName = "TIN"
        Me.gcTIN.Name = "gcTIN"
        Me.gcTIN.Visible = True
        Me.gcTIN.VisibleIndex = 3
        '
        'gcReason
        '
        Me.gcReason.Caption = "Reason"
        Me.gcReason.ColumnEdit = Me.cmbReasonInd
        Me.gcReason.FieldName = "Reason"
        Me.gcReason.Name = "gcReason"
        Me.gcReason.Visible = True
        Me.gcReason.VisibleIndex = 4
        '
        'cmbReasonInd
        '
        Me.cmbReasonInd.AutoHeight = False
        Me.cmbReasonInd.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbReasonInd.Name = "cmbReasonInd"
        Me.cmbReasonInd.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        '
        'gcReasonDetails
        '
        Me.gcReasonDetails.Caption = "ReasonDetails"
        Me.gcReasonDetails.FieldName = "ReasonDetails"
        Me.gcReasonDetails.Name = "gcReasonDetails"
        Me.gcReasonDetails.Visible = True
        Me.gcReasonDetails.VisibleIndex = 5
        '
        'cmbcountryid
        '
        Me.cmbcountryid.AutoHeight = False
        Me.cmbcountryid.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFit
        Me.cmbcountryid.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbcountryid.DisplayMember = "qCountryID"
        Me.cmbcountryid.Name = "cmbcountryid"
        Me.cmbcountryid.NullText = ""
        Me.cmbcountryid.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbcountryid.ValueMember = "qCountryID"
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AutoHeight = False
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        '
        'BtnDelete
        '
        Me.BtnDelete.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnDelete.ImageOptions.Image = My.Resources.Resources.Fendaren_Delete
        Me.BtnDelete.Location = New System.Drawing.Point(802, 59)
        Me.BtnDelete.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Size = New System.Drawing.Size(104, 51)
        Me.BtnDelete.TabIndex = 113
        Me.BtnDelete.Text = "Delete"
        '
        'BtnSearch
        '
        Me.BtnSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnSearch.ImageOptions.Image = My.Resources.Resources.Fendaren_Search
        Me.BtnSearch.Location = New System.Drawing.Point(912, 59)
        Me.BtnSearch.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(110, 51)
        Me.BtnSearch.TabIndex = 112
        Me.BtnSearch.Text = "Search"
        '
        'PgCP2
        '
        Me.PgCP2.Controls.Add(Me.LabelControl1)
        Me.PgCP2.Controls.Add(Me.CmbTaxDeclareCP)
        Me.PgCP2.Controls.Add(Me.BtnSearchCP)
        Me.PgCP2.Controls.Add(Me.GridControl2)
        Me.PgCP2.Controls.Add(Me.BtnDeleteCP)
        Me.PgCP2.DescriptionText = ""
        Me.PgCP2.Name = "PgCP2"
        Me.PgCP2.Size = New System.Drawing.Size(1030, 771)
        Me.PgCP2.Text = "Controlling Person Details"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(8, 56)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(73, 16)
        Me.LabelControl1.TabIndex = 114
        Me.LabelControl1.Text = "Tax Declare:"
        '
        'CmbTaxDeclareCP
        '
        Me.CmbTaxDeclareCP.Location = New System.Drawing.Point(147, 53)
        Me.CmbTaxDeclareCP.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbTaxDeclareCP.Name = "CmbTaxDeclareCP"
        Me.CmbTaxDeclareCP.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbTaxDeclareCP.Properties.Appearance.Options.UseBackColor = True
        Me.CmbTaxDeclareCP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbTaxDeclareCP.Properties.Items.AddRange(New Object() {"Tax resident of Malaysia and do not have tax residency with other countries", "Tax resident of Malaysia and have tax residency with other countries", "Not tax resident of Malaysia and do not have tax residency with other countries", "Not tax resident of Malaysia and have tax residency with other countries"})
        Me.CmbTaxDeclareCP.Size = New System.Drawing.Size(397, 22)
        Me.CmbTaxDeclareCP.TabIndex = 115
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpAmla.SetValidationRule(Me.CmbTaxDeclareCP, ConditionValidationRule1)
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpCP2.SetValidationRule(Me.CmbTaxDeclareCP, ConditionValidationRule3)
        '
        'BtnSearchCP
        '
        Me.BtnSearchCP.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnSearchCP.ImageOptions.Image = My.Resources.Resources.Fendaren_Add
        Me.BtnSearchCP.Location = New System.Drawing.Point(909, 56)
        Me.BtnSearchCP.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnSearchCP.Name = "BtnSearchCP"
        Me.BtnSearchCP.Size = New System.Drawing.Size(110, 35)
        Me.BtnSearchCP.TabIndex = 112
        Me.BtnSearchCP.Text = "Search"
        '
        'GridControl2
        '
        Me.GridControl2.Location = New System.Drawing.Point(8, 120)
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.cmbReasonCP, Me.cmbReasonCPLookup, Me.RepositoryItemGridLookUpEdit1, Me.RepositoryItemTextEdit1})
        Me.GridControl2.Size = New System.Drawing.Size(1011, 520)
        Me.GridControl2.TabIndex = 111
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcpClientCode, Me.gcpControlPersonCode, Me.gcpCountry, Me.gcpTIN, Me.gcpReason, Me.gcpReasonDetails})
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.Name = "GridView2"
        '
        'gcpClientCode
        '
        Me.gcpClientCode.Caption = "ClientCode"
        Me.gcpClientCode.FieldName = "qClientCode"
        Me.gcpClientCode.Name = "gcpClientCode"
        Me.gcpClientCode.Visible = True
        Me.gcpClientCode.VisibleIndex = 0
        '
        'gcpControlPersonCode
        '
        Me.gcpControlPersonCode.Caption = "ControlPersonCode"
        Me.gcpControlPersonCode.FieldName = "qControlPersonCode"
        Me.gcpControlPersonCode.Name = "gcpControlPersonCode"
        Me.gcpControlPersonCode.Visible = True
        Me.gcpControlPersonCode.VisibleIndex = 1
        '
        'gcpCountry
        '
        Me.gcpCountry.Caption = "Country"
        Me.gcpCountry.FieldName = "qCountryID"
        Me.gcpCountry.Name = "gcpCountry"
        Me.gcpCountry.Visible = True
        Me.gcpCountry.VisibleIndex = 2
        '
        'gcpTIN
        '
        Me.gcpTIN.Caption = "TIN"
        Me.gcpTIN.FieldName = "TIN"
        Me.gcpTIN.Name = "gcpTIN"
        Me.gcpTIN.Visible = True
        Me.gcpTIN.VisibleIndex = 3
        '
        'gcpReason
        '
        Me.gcpReason.Caption = "Reason"
        Me.gcpReason.ColumnEdit = Me.cmbReasonCPLookup
        Me.gcpReason.FieldName = "Reason"
        Me.gcpReason.Name = "gcpReason"
        Me.gcpReason.Visible = True
        Me.gcpReason.VisibleIndex = 4
        '
        'cmbReasonCPLookup
        '
        Me.cmbReasonCPLookup.AutoHeight = False
        Me.cmbReasonCPLookup.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbReasonCPLookup.Name = "cmbReasonCPLookup"
        Me.cmbReasonCPLookup.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        '
        'gcpReasonDetails
        '
        Me.gcpReasonDetails.Caption = "ReasonDetails"
        Me.gcpReasonDetails.FieldName = "ReasonDetails"
        Me.gcpReasonDetails.Name = "gcpReasonDetails"
        Me.gcpReasonDetails.Visible = True
        Me.gcpReasonDetails.VisibleIndex = 5
        '
        'cmbReasonCP
        '
        Me.cmbReasonCP.AutoHeight = False
        Me.cmbReasonCP.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbReasonCP.Items.AddRange(New Object() {"A", "B", "C"})
        Me.cmbReasonCP.Name = "cmbReasonCP"
        '
        'RepositoryItemGridLookUpEdit1
        '
        Me.RepositoryItemGridLookUpEdit1.AutoHeight = False
        Me.RepositoryItemGridLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemGridLookUpEdit1.Name = "RepositoryItemGridLookUpEdit1"
        Me.RepositoryItemGridLookUpEdit1.View = Me.RepositoryItemGridLookUpEdit1View
        '
        'RepositoryItemGridLookUpEdit1View
        '
        Me.RepositoryItemGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.RepositoryItemGridLookUpEdit1View.Name = "RepositoryItemGridLookUpEdit1View"
        Me.RepositoryItemGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'BtnDeleteCP
        '
        Me.BtnDeleteCP.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnDeleteCP.ImageOptions.Image = My.Resources.Resources.Fendaren_Delete
        Me.BtnDeleteCP.Location = New System.Drawing.Point(799, 56)
        Me.BtnDeleteCP.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnDeleteCP.Name = "BtnDeleteCP"
        Me.BtnDeleteCP.Size = New System.Drawing.Size(104, 35)
        Me.BtnDeleteCP.TabIndex = 113
        Me.BtnDeleteCP.Text = "Delete"
        '
        'LabelControl30
        '
        Me.LabelControl30.Location = New System.Drawing.Point(623, 62)
        Me.LabelControl30.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(70, 13)
        Me.LabelControl30.TabIndex = 78
        Me.LabelControl30.Text = "Maturity Date:"
        '
        'dvpAmla
        '
        Me.dvpAmla.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'dvpIndividual
        '
        Me.dvpIndividual.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'dvpCorporate
        '
        Me.dvpCorporate.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'dvpCP
        '
        Me.dvpCP.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'dvpCriteria
        '
        Me.dvpCriteria.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'dvpPgInd2
        '
        Me.dvpPgInd2.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'dvpCP2
        '
        Me.dvpCP2.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'FormFundAMLA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1070, 976)
        Me.Controls.Add(Me.GroupControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "FormFundAMLA"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormFundAMLA"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.WizardControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardControl1.ResumeLayout(False)
        Me.PgCriteria.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.PanelControl4.PerformLayout()
        CType(Me.CmbClientCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbControlPersonCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbClientType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PgIndividual.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.CmbBirthTown.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbBirthCountry.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbSalutation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSurName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbRisk.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtFirstName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControlMailingAdd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControlMailingAdd.ResumeLayout(False)
        Me.GroupControlMailingAdd.PerformLayout()
        CType(Me.TxtMailState.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMailCity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CMBMailCountry.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMailingAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMailPostcode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditSameAdd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControlAdd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControlAdd.ResumeLayout(False)
        Me.GroupControlAdd.PerformLayout()
        CType(Me.TxtState.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCountry.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPostCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtOtherName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSourceIncome.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtpMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtpMaturityDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbGender.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbAnnualIncome.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtIncomeTax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt2ndIdentifier.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbMaritalStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMobile.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbReligion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboOccupation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDOB.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDOB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbRace.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtICNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CMBNationality.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PgCorporate.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.GridControl3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbReasonCPR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbTaxDeclareCPR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbEntityType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCorpIncomeSource.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCorpStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtpInceptionDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtpInceptionDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCorporateName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCompanyRegNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDepartment.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PgControlPerson.ResumeLayout(False)
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        Me.PanelControl5.PerformLayout()
        CType(Me.TxtLegalNameCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbPLACP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbPTCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbPLPCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbBirthTownCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbBirthCountryCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbSalutationCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSurnameCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbRiskCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtFirstnameCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.CmbMailStateCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbMailCityCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbMailCountryCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMailAddressCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMailPostcodeCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        Me.GroupControl4.PerformLayout()
        CType(Me.CmbStateCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCityCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCountryCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtAddressCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPostcodeCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtOthernameCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbSourceIncomeCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtpMaturityDateCP.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtpMaturityDateCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbGenderCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbAnnualIncomeCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtIncomeTaxCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt2ndIdentifierCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbMaritalStatusCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtEmailCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMobileCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTelCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbReligionCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbOccupationCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDobCP.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDobCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbRaceCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtICNumberCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbNationalityCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PgIndividual2.ResumeLayout(False)
        Me.PgIndividual2.PerformLayout()
        CType(Me.CmbTaxDeclare.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbReasonInd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbcountryid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PgCP2.ResumeLayout(False)
        Me.PgCP2.PerformLayout()
        CType(Me.CmbTaxDeclareCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbReasonCPLookup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbReasonCP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemGridLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpAmla, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpIndividual, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpCorporate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpCP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpCriteria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpPgInd2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpCP2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
