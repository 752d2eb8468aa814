Partial Class FormStockWizard
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart19()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule8 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule9 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule10 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule11 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule12 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule13 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule14 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule15 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule16 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule17 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule18 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule19 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        BtnBNDRefresh.Text = "Refresh"
        CmbBndRatingAgency.Location = New System.Drawing.Point(255, 39)
        CmbBndRatingAgency.Margin = New System.Windows.Forms.Padding(4)
        CmbBndRatingAgency.Name = "CmbBndRatingAgency"
        CmbBndRatingAgency.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        CmbBndRatingAgency.Properties.Appearance.Options.UseBackColor = True
        CmbBndRatingAgency.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        CmbBndRatingAgency.Properties.DropDownRows = 8
        CmbBndRatingAgency.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        CmbBndRatingAgency.Properties.HotTrackItems = False
        CmbBndRatingAgency.Properties.NullText = ""
        CmbBndRatingAgency.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        CmbBndRatingAgency.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        CmbBndRatingAgency.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        CmbBndRatingAgency.Size = New System.Drawing.Size(175, 22)
        CmbBndRatingAgency.TabIndex = 64
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        dvpBndP4.SetValidationRule(CmbBndRatingAgency, ConditionValidationRule6)
        lblBndRatingAgency.Location = New System.Drawing.Point(66, 42)
        lblBndRatingAgency.Margin = New System.Windows.Forms.Padding(4)
        lblBndRatingAgency.Name = "lblBndRatingAgency"
        lblBndRatingAgency.Size = New System.Drawing.Size(111, 16)
        lblBndRatingAgency.TabIndex = 65
        lblBndRatingAgency.Text = "lblBndRatingAgency"
        UTFMain.Controls.Add(gcUTFMain)
        UTFMain.DescriptionText = ""
        UTFMain.Margin = New System.Windows.Forms.Padding(2)
        UTFMain.Name = "UTFMain"
        UTFMain.Size = New System.Drawing.Size(925, 543)
        UTFMain.Text = "UTFMainText"
        gcUTFMain.Controls.Add(txtUTFPriceRounding)
        gcUTFMain.Controls.Add(cmbUTFUnitRounding)
        gcUTFMain.Controls.Add(txtUTFMinAddInvAmount)
        gcUTFMain.Controls.Add(txtUTFMinInitInvAmount)
        gcUTFMain.Controls.Add(txtUTFMinAccBalance)
        gcUTFMain.Controls.Add(lblUTFPriceRounding)
        gcUTFMain.Controls.Add(lblUTFUnitRounding)
        gcUTFMain.Controls.Add(lblUTFMinAddInvAmount)
        gcUTFMain.Controls.Add(lblUTFMinInitInvAmount)
        gcUTFMain.Controls.Add(lblUTFMinAccBalance)
        gcUTFMain.Controls.Add(lblUTFMinFundSize)
        gcUTFMain.Controls.Add(lblUTFMaxUnits)
        gcUTFMain.Controls.Add(lblUTFInvestPolicy)
        gcUTFMain.Controls.Add(lblUTFDistPolicy)
        gcUTFMain.Controls.Add(lblUTFBenchmark)
        gcUTFMain.Controls.Add(lblUTFBankAccCode)
        gcUTFMain.Controls.Add(lblUTFCompanyID)
        gcUTFMain.Controls.Add(txtUTFMinUTFSize)
        gcUTFMain.Controls.Add(txtUTFMaxUnits)
        gcUTFMain.Controls.Add(txtUTFInvestPolicy)
        gcUTFMain.Controls.Add(txtUTFDistPolicy)
        gcUTFMain.Controls.Add(cmbUTFBenchmark)
        gcUTFMain.Controls.Add(cmbUTFBankAccCode)
        gcUTFMain.Controls.Add(cmbUTFCompanyID)
        gcUTFMain.Controls.Add(cmbUTFClass)
        gcUTFMain.Controls.Add(txtUTFTenure)
        gcUTFMain.Controls.Add(lblUTFFeedManager)
        gcUTFMain.Controls.Add(txtUTFALTUTFCode)
        gcUTFMain.Controls.Add(LabelControl12)
        gcUTFMain.Controls.Add(txtUTFFeedTrailRate)
        gcUTFMain.Controls.Add(lblUTFTrustee)
        gcUTFMain.Controls.Add(lblUTFFeedTrailRate)
        gcUTFMain.Controls.Add(lblUTFALTUTFCode)
        gcUTFMain.Controls.Add(lblUTFHurdleRate)
        gcUTFMain.Controls.Add(cmbUTFCPCode)
        gcUTFMain.Controls.Add(cmbUTFStructure)
        gcUTFMain.Controls.Add(cmbUTFType)
        gcUTFMain.Controls.Add(cmbUTFCommission)
        gcUTFMain.Controls.Add(lblUTFPerfFeeRate)
        gcUTFMain.Controls.Add(lblUTFMngFeeRate)
        gcUTFMain.Controls.Add(lblUTFFeedComm)
        gcUTFMain.Controls.Add(txtUTFFeedComm)
        gcUTFMain.Controls.Add(lblUTFManager)
        gcUTFMain.Controls.Add(lblUTFTenure)
        gcUTFMain.Controls.Add(lblUTFUniverse)
        gcUTFMain.Controls.Add(lblUTFStructure)
        gcUTFMain.Controls.Add(lblUTFType)
        gcUTFMain.Controls.Add(lblUTFClass)
        gcUTFMain.Controls.Add(lblUTFCommission)
        gcUTFMain.Controls.Add(lblUTFCPCode)
        gcUTFMain.Controls.Add(cmbUTFMngFeeRate)
        gcUTFMain.Controls.Add(cmbUTFPerfFeeRate)
        gcUTFMain.Controls.Add(cmbUTFHurdleRate)
        gcUTFMain.Controls.Add(cmbUTFUniverse)
        gcUTFMain.Controls.Add(txtUTFFeedManager)
        gcUTFMain.Controls.Add(txtUTFManager)
        gcUTFMain.Controls.Add(txtUTFTrustee)
        gcUTFMain.Dock = System.Windows.Forms.DockStyle.Fill
        gcUTFMain.Location = New System.Drawing.Point(0, 0)
        gcUTFMain.Margin = New System.Windows.Forms.Padding(4)
        gcUTFMain.Name = "gcUTFMain"
        gcUTFMain.Size = New System.Drawing.Size(925, 543)
        gcUTFMain.TabIndex = 1
        gcUTFMain.Text = "gcUTFMain"
        txtUTFPriceRounding.Location = New System.Drawing.Point(659, 501)
        txtUTFPriceRounding.Margin = New System.Windows.Forms.Padding(4)
        txtUTFPriceRounding.Name = "txtUTFPriceRounding"
        txtUTFPriceRounding.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        txtUTFPriceRounding.Properties.Appearance.Options.UseBackColor = True
        txtUTFPriceRounding.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtUTFPriceRounding.Properties.MaskSettings.Set("isAutoComplete", False)
        txtUTFPriceRounding.Properties.MaskSettings.Set("isOptimistic", False)
        txtUTFPriceRounding.Size = New System.Drawing.Size(175, 22)
        txtUTFPriceRounding.TabIndex = 108
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        dvpUTFP1.SetValidationRule(txtUTFPriceRounding, ConditionValidationRule7)
        cmbUTFUnitRounding.Location = New System.Drawing.Point(659, 469)
        cmbUTFUnitRounding.Margin = New System.Windows.Forms.Padding(4)
        cmbUTFUnitRounding.Name = "cmbUTFUnitRounding"
        cmbUTFUnitRounding.Properties.Appearance.BackColor = System.Drawing.Color.White
        cmbUTFUnitRounding.Properties.Appearance.Options.UseBackColor = True
        cmbUTFUnitRounding.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbUTFUnitRounding.Size = New System.Drawing.Size(175, 22)
        cmbUTFUnitRounding.TabIndex = 107
        txtUTFMinAddInvAmount.Location = New System.Drawing.Point(659, 437)
        txtUTFMinAddInvAmount.Margin = New System.Windows.Forms.Padding(4)
        txtUTFMinAddInvAmount.Name = "txtUTFMinAddInvAmount"
        txtUTFMinAddInvAmount.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        txtUTFMinAddInvAmount.Properties.Appearance.Options.UseBackColor = True
        txtUTFMinAddInvAmount.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtUTFMinAddInvAmount.Size = New System.Drawing.Size(175, 22)
        txtUTFMinAddInvAmount.TabIndex = 5
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        dvpUTFP1.SetValidationRule(txtUTFMinAddInvAmount, ConditionValidationRule8)
        txtUTFMinInitInvAmount.Location = New System.Drawing.Point(659, 405)
        txtUTFMinInitInvAmount.Margin = New System.Windows.Forms.Padding(4)
        txtUTFMinInitInvAmount.Name = "txtUTFMinInitInvAmount"
        txtUTFMinInitInvAmount.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        txtUTFMinInitInvAmount.Properties.Appearance.Options.UseBackColor = True
        txtUTFMinInitInvAmount.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtUTFMinInitInvAmount.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtUTFMinInitInvAmount.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtUTFMinInitInvAmount.Properties.MaskSettings.Set("isAutoComplete", False)
        txtUTFMinInitInvAmount.Properties.MaskSettings.Set("isOptimistic", False)
        txtUTFMinInitInvAmount.Size = New System.Drawing.Size(175, 22)
        txtUTFMinInitInvAmount.TabIndex = 4
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = "This value is not valid"
        dvpUTFP1.SetValidationRule(txtUTFMinInitInvAmount, ConditionValidationRule9)
        txtUTFMinAccBalance.Location = New System.Drawing.Point(659, 373)
        txtUTFMinAccBalance.Margin = New System.Windows.Forms.Padding(4)
        txtUTFMinAccBalance.Name = "txtUTFMinAccBalance"
        txtUTFMinAccBalance.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        txtUTFMinAccBalance.Properties.Appearance.Options.UseBackColor = True
        txtUTFMinAccBalance.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtUTFMinAccBalance.Properties.MaskSettings.Set("isAutoComplete", False)
        txtUTFMinAccBalance.Properties.MaskSettings.Set("isOptimistic", False)
        txtUTFMinAccBalance.Size = New System.Drawing.Size(175, 22)
        txtUTFMinAccBalance.TabIndex = 3
        ConditionValidationRule10.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule10.ErrorText = "This value is not valid"
        dvpUTFP1.SetValidationRule(txtUTFMinAccBalance, ConditionValidationRule10)
        lblUTFPriceRounding.Location = New System.Drawing.Point(511, 505)
        lblUTFPriceRounding.Margin = New System.Windows.Forms.Padding(4)
        lblUTFPriceRounding.Name = "lblUTFPriceRounding"
        lblUTFPriceRounding.Size = New System.Drawing.Size(117, 16)
        lblUTFPriceRounding.TabIndex = 106
        lblUTFPriceRounding.Text = "lblUTFPriceRounding"
        lblUTFUnitRounding.Location = New System.Drawing.Point(511, 473)
        lblUTFUnitRounding.Margin = New System.Windows.Forms.Padding(4)
        lblUTFUnitRounding.Name = "lblUTFUnitRounding"
        lblUTFUnitRounding.Size = New System.Drawing.Size(111, 16)
        lblUTFUnitRounding.TabIndex = 105
        lblUTFUnitRounding.Text = "lblUTFUnitRounding"
        lblUTFMinAddInvAmount.Location = New System.Drawing.Point(511, 441)
        lblUTFMinAddInvAmount.Margin = New System.Windows.Forms.Padding(4)
        lblUTFMinAddInvAmount.Name = "lblUTFMinAddInvAmount"
        lblUTFMinAddInvAmount.Size = New System.Drawing.Size(139, 16)
        lblUTFMinAddInvAmount.TabIndex = 63
        lblUTFMinAddInvAmount.Text = "lblUTFMinAddInvAmount"
        lblUTFMinInitInvAmount.Location = New System.Drawing.Point(511, 409)
        lblUTFMinInitInvAmount.Margin = New System.Windows.Forms.Padding(4)
        lblUTFMinInitInvAmount.Name = "lblUTFMinInitInvAmount"
        lblUTFMinInitInvAmount.Size = New System.Drawing.Size(135, 16)
        lblUTFMinInitInvAmount.TabIndex = 62
        lblUTFMinInitInvAmount.Text = "lblUTFMinInitInvAmount"
        lblUTFMinAccBalance.Location = New System.Drawing.Point(511, 377)
        lblUTFMinAccBalance.Margin = New System.Windows.Forms.Padding(4)
        lblUTFMinAccBalance.Name = "lblUTFMinAccBalance"
        lblUTFMinAccBalance.Size = New System.Drawing.Size(120, 16)
        lblUTFMinAccBalance.TabIndex = 61
        lblUTFMinAccBalance.Text = "lblUTFMinAccBalance"
        lblUTFMinFundSize.Location = New System.Drawing.Point(511, 345)
        lblUTFMinFundSize.Margin = New System.Windows.Forms.Padding(4)
        lblUTFMinFundSize.Name = "lblUTFMinFundSize"
        lblUTFMinFundSize.Size = New System.Drawing.Size(103, 16)
        lblUTFMinFundSize.TabIndex = 104
        lblUTFMinFundSize.Text = "lblUTFMinUTFSize"
        lblUTFMaxUnits.Location = New System.Drawing.Point(511, 313)
        lblUTFMaxUnits.Margin = New System.Windows.Forms.Padding(4)
        lblUTFMaxUnits.Name = "lblUTFMaxUnits"
        lblUTFMaxUnits.Size = New System.Drawing.Size(87, 16)
        lblUTFMaxUnits.TabIndex = 103
        lblUTFMaxUnits.Text = "lblUTFMaxUnits"
        lblUTFInvestPolicy.Location = New System.Drawing.Point(511, 281)
        lblUTFInvestPolicy.Margin = New System.Windows.Forms.Padding(4)
        lblUTFInvestPolicy.Name = "lblUTFInvestPolicy"
        lblUTFInvestPolicy.Size = New System.Drawing.Size(102, 16)
        lblUTFInvestPolicy.TabIndex = 102
        lblUTFInvestPolicy.Text = "lblUTFInvestPolicy"
        lblUTFDistPolicy.Location = New System.Drawing.Point(511, 249)
        lblUTFDistPolicy.Margin = New System.Windows.Forms.Padding(4)
        lblUTFDistPolicy.Name = "lblUTFDistPolicy"
        lblUTFDistPolicy.Size = New System.Drawing.Size(89, 16)
        lblUTFDistPolicy.TabIndex = 101
        lblUTFDistPolicy.Text = "lblUTFDistPolicy"
        lblUTFBenchmark.Location = New System.Drawing.Point(511, 217)
        lblUTFBenchmark.Margin = New System.Windows.Forms.Padding(4)
        lblUTFBenchmark.Name = "lblUTFBenchmark"
        lblUTFBenchmark.Size = New System.Drawing.Size(100, 16)
        lblUTFBenchmark.TabIndex = 100
        lblUTFBenchmark.Text = "lblUTFBenchmark"
        lblUTFBankAccCode.Location = New System.Drawing.Point(511, 185)
        lblUTFBankAccCode.Margin = New System.Windows.Forms.Padding(4)
        lblUTFBankAccCode.Name = "lblUTFBankAccCode"
        lblUTFBankAccCode.Size = New System.Drawing.Size(112, 16)
        lblUTFBankAccCode.TabIndex = 99
        lblUTFBankAccCode.Text = "lblUTFBankAccCode"
        lblUTFCompanyID.Location = New System.Drawing.Point(511, 153)
        lblUTFCompanyID.Margin = New System.Windows.Forms.Padding(4)
        lblUTFCompanyID.Name = "lblUTFCompanyID"
        lblUTFCompanyID.Size = New System.Drawing.Size(101, 16)
        lblUTFCompanyID.TabIndex = 98
        lblUTFCompanyID.Text = "lblUTFCompanyID"
        txtUTFMinUTFSize.Location = New System.Drawing.Point(659, 341)
        txtUTFMinUTFSize.Margin = New System.Windows.Forms.Padding(4)
        txtUTFMinUTFSize.Name = "txtUTFMinUTFSize"
        txtUTFMinUTFSize.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        txtUTFMinUTFSize.Properties.Appearance.Options.UseBackColor = True
        txtUTFMinUTFSize.Size = New System.Drawing.Size(175, 22)
        txtUTFMinUTFSize.TabIndex = 97
        ConditionValidationRule11.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule11.ErrorText = "This value is not valid"
        dvpUTFP1.SetValidationRule(txtUTFMinUTFSize, ConditionValidationRule11)
        txtUTFMaxUnits.Location = New System.Drawing.Point(659, 309)
        txtUTFMaxUnits.Margin = New System.Windows.Forms.Padding(4)
        txtUTFMaxUnits.Name = "txtUTFMaxUnits"
        txtUTFMaxUnits.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        txtUTFMaxUnits.Properties.Appearance.Options.UseBackColor = True
        txtUTFMaxUnits.Size = New System.Drawing.Size(175, 22)
        txtUTFMaxUnits.TabIndex = 96
        ConditionValidationRule12.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule12.ErrorText = "This value is not valid"
        dvpUTFP1.SetValidationRule(txtUTFMaxUnits, ConditionValidationRule12)
        txtUTFInvestPolicy.Location = New System.Drawing.Point(659, 277)
        txtUTFInvestPolicy.Margin = New System.Windows.Forms.Padding(4)
        txtUTFInvestPolicy.Name = "txtUTFInvestPolicy"
        txtUTFInvestPolicy.Properties.Appearance.BackColor = System.Drawing.Color.White
        txtUTFInvestPolicy.Properties.Appearance.Options.UseBackColor = True
        txtUTFInvestPolicy.Properties.MaxLength = 50
        txtUTFInvestPolicy.Size = New System.Drawing.Size(175, 22)
        txtUTFInvestPolicy.TabIndex = 95
        txtUTFDistPolicy.Location = New System.Drawing.Point(659, 245)
        txtUTFDistPolicy.Margin = New System.Windows.Forms.Padding(4)
        txtUTFDistPolicy.Name = "txtUTFDistPolicy"
        txtUTFDistPolicy.Properties.Appearance.BackColor = System.Drawing.Color.White
        txtUTFDistPolicy.Properties.Appearance.Options.UseBackColor = True
        txtUTFDistPolicy.Properties.MaxLength = 50
        txtUTFDistPolicy.Size = New System.Drawing.Size(175, 22)
        txtUTFDistPolicy.TabIndex = 94
        cmbUTFBenchmark.Location = New System.Drawing.Point(659, 213)
        cmbUTFBenchmark.Margin = New System.Windows.Forms.Padding(4)
        cmbUTFBenchmark.Name = "cmbUTFBenchmark"
        cmbUTFBenchmark.Properties.Appearance.BackColor = System.Drawing.Color.White
        cmbUTFBenchmark.Properties.Appearance.Options.UseBackColor = True
        cmbUTFBenchmark.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        cmbUTFBenchmark.Properties.DropDownRows = 8
        cmbUTFBenchmark.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        cmbUTFBenchmark.Properties.HotTrackItems = False
        cmbUTFBenchmark.Properties.NullText = ""
        cmbUTFBenchmark.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        cmbUTFBenchmark.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        cmbUTFBenchmark.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        cmbUTFBenchmark.Size = New System.Drawing.Size(175, 22)
        cmbUTFBenchmark.TabIndex = 93
        cmbUTFBankAccCode.Location = New System.Drawing.Point(659, 181)
        cmbUTFBankAccCode.Margin = New System.Windows.Forms.Padding(4)
        cmbUTFBankAccCode.Name = "cmbUTFBankAccCode"
        cmbUTFBankAccCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        cmbUTFBankAccCode.Properties.Appearance.Options.UseBackColor = True
        cmbUTFBankAccCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        cmbUTFBankAccCode.Properties.DropDownRows = 8
        cmbUTFBankAccCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        cmbUTFBankAccCode.Properties.HotTrackItems = False
        cmbUTFBankAccCode.Properties.NullText = ""
        cmbUTFBankAccCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        cmbUTFBankAccCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        cmbUTFBankAccCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        cmbUTFBankAccCode.Size = New System.Drawing.Size(175, 22)
        cmbUTFBankAccCode.TabIndex = 92
        cmbUTFCompanyID.Location = New System.Drawing.Point(659, 149)
        cmbUTFCompanyID.Margin = New System.Windows.Forms.Padding(4)
        cmbUTFCompanyID.Name = "cmbUTFCompanyID"
        cmbUTFCompanyID.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        cmbUTFCompanyID.Properties.Appearance.Options.UseBackColor = True
        cmbUTFCompanyID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        cmbUTFCompanyID.Properties.DropDownRows = 8
        cmbUTFCompanyID.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        cmbUTFCompanyID.Properties.HotTrackItems = False
        cmbUTFCompanyID.Properties.NullText = ""
        cmbUTFCompanyID.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        cmbUTFCompanyID.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        cmbUTFCompanyID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        cmbUTFCompanyID.Size = New System.Drawing.Size(175, 22)
        cmbUTFCompanyID.TabIndex = 91
        ConditionValidationRule13.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule13.ErrorText = "This value is not valid"
        dvpUTFP1.SetValidationRule(cmbUTFCompanyID, ConditionValidationRule13)
        cmbUTFClass.Location = New System.Drawing.Point(276, 149)
        cmbUTFClass.Margin = New System.Windows.Forms.Padding(4)
        cmbUTFClass.Name = "cmbUTFClass"
        cmbUTFClass.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        cmbUTFClass.Properties.Appearance.Options.UseBackColor = True
        cmbUTFClass.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        cmbUTFClass.Properties.DropDownRows = 8
        cmbUTFClass.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        cmbUTFClass.Properties.HotTrackItems = False
        cmbUTFClass.Properties.NullText = ""
        cmbUTFClass.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        cmbUTFClass.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        cmbUTFClass.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        cmbUTFClass.Size = New System.Drawing.Size(175, 22)
        cmbUTFClass.TabIndex = 90
        ConditionValidationRule14.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule14.ErrorText = "This value is not valid"
        dvpUTFP1.SetValidationRule(cmbUTFClass, ConditionValidationRule14)
        txtUTFTenure.Location = New System.Drawing.Point(276, 277)
        txtUTFTenure.Margin = New System.Windows.Forms.Padding(4)
        txtUTFTenure.Name = "txtUTFTenure"
        txtUTFTenure.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        txtUTFTenure.Properties.Appearance.Options.UseBackColor = True
        txtUTFTenure.Size = New System.Drawing.Size(175, 22)
        txtUTFTenure.TabIndex = 87
        ConditionValidationRule15.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule15.ErrorText = "This value is not valid"
        dvpUTFP1.SetValidationRule(txtUTFTenure, ConditionValidationRule15)
        lblUTFFeedManager.Location = New System.Drawing.Point(108, 377)
        lblUTFFeedManager.Margin = New System.Windows.Forms.Padding(4)
        lblUTFFeedManager.Name = "lblUTFFeedManager"
        lblUTFFeedManager.Size = New System.Drawing.Size(114, 16)
        lblUTFFeedManager.TabIndex = 86
        lblUTFFeedManager.Text = "lblUTFFeedManager"
        txtUTFALTUTFCode.Location = New System.Drawing.Point(659, 117)
        txtUTFALTUTFCode.Margin = New System.Windows.Forms.Padding(4)
        txtUTFALTUTFCode.Name = "txtUTFALTUTFCode"
        txtUTFALTUTFCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        txtUTFALTUTFCode.Properties.Appearance.Options.UseBackColor = True
        txtUTFALTUTFCode.Properties.MaxLength = 15
        txtUTFALTUTFCode.Size = New System.Drawing.Size(175, 22)
        txtUTFALTUTFCode.TabIndex = 21
        LabelControl12.Location = New System.Drawing.Point(511, 217)
        LabelControl12.Margin = New System.Windows.Forms.Padding(4)
        LabelControl12.Name = "LabelControl12"
        LabelControl12.Size = New System.Drawing.Size(0, 16)
        LabelControl12.TabIndex = 83
        txtUTFFeedTrailRate.Location = New System.Drawing.Point(276, 437)
        txtUTFFeedTrailRate.Margin = New System.Windows.Forms.Padding(4)
        txtUTFFeedTrailRate.Name = "txtUTFFeedTrailRate"
        txtUTFFeedTrailRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        txtUTFFeedTrailRate.Properties.Appearance.Options.UseBackColor = True
        txtUTFFeedTrailRate.Size = New System.Drawing.Size(175, 22)
        txtUTFFeedTrailRate.TabIndex = 14
        ConditionValidationRule16.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule16.ErrorText = "This value is not valid"
        dvpUTFP1.SetValidationRule(txtUTFFeedTrailRate, ConditionValidationRule16)
        lblUTFTrustee.Location = New System.Drawing.Point(108, 345)
        lblUTFTrustee.Margin = New System.Windows.Forms.Padding(4)
        lblUTFTrustee.Name = "lblUTFTrustee"
        lblUTFTrustee.Size = New System.Drawing.Size(80, 16)
        lblUTFTrustee.TabIndex = 81
        lblUTFTrustee.Text = "lblUTFTrustee"
        lblUTFFeedTrailRate.Location = New System.Drawing.Point(108, 441)
        lblUTFFeedTrailRate.Margin = New System.Windows.Forms.Padding(4)
        lblUTFFeedTrailRate.Name = "lblUTFFeedTrailRate"
        lblUTFFeedTrailRate.Size = New System.Drawing.Size(116, 16)
        lblUTFFeedTrailRate.TabIndex = 78
        lblUTFFeedTrailRate.Text = "lblUTFFeedTrailRate"
        lblUTFALTUTFCode.Location = New System.Drawing.Point(511, 121)
        lblUTFALTUTFCode.Margin = New System.Windows.Forms.Padding(4)
        lblUTFALTUTFCode.Name = "lblUTFALTUTFCode"
        lblUTFALTUTFCode.Size = New System.Drawing.Size(110, 16)
        lblUTFALTUTFCode.TabIndex = 75
        lblUTFALTUTFCode.Text = "lblUTFALTUTFCode"
        lblUTFHurdleRate.Location = New System.Drawing.Point(511, 89)
        lblUTFHurdleRate.Margin = New System.Windows.Forms.Padding(4)
        lblUTFHurdleRate.Name = "lblUTFHurdleRate"
        lblUTFHurdleRate.Size = New System.Drawing.Size(99, 16)
        lblUTFHurdleRate.TabIndex = 74
        lblUTFHurdleRate.Text = "lblUTFHurdleRate"
        cmbUTFCPCode.Location = New System.Drawing.Point(276, 85)
        cmbUTFCPCode.Margin = New System.Windows.Forms.Padding(4)
        cmbUTFCPCode.Name = "cmbUTFCPCode"
        cmbUTFCPCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        cmbUTFCPCode.Properties.Appearance.Options.UseBackColor = True
        cmbUTFCPCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        cmbUTFCPCode.Properties.DropDownRows = 8
        cmbUTFCPCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        cmbUTFCPCode.Properties.HotTrackItems = False
        cmbUTFCPCode.Properties.NullText = ""
        cmbUTFCPCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        cmbUTFCPCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        cmbUTFCPCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        cmbUTFCPCode.Size = New System.Drawing.Size(175, 22)
        cmbUTFCPCode.TabIndex = 8
        ConditionValidationRule17.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule17.ErrorText = "This value is not valid"
        dvpUTFP1.SetValidationRule(cmbUTFCPCode, ConditionValidationRule17)
        cmbUTFStructure.Location = New System.Drawing.Point(276, 213)
        cmbUTFStructure.Margin = New System.Windows.Forms.Padding(4)
        cmbUTFStructure.Name = "cmbUTFStructure"
        cmbUTFStructure.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        cmbUTFStructure.Properties.Appearance.Options.UseBackColor = True
        cmbUTFStructure.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        cmbUTFStructure.Properties.DropDownRows = 8
        cmbUTFStructure.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        cmbUTFStructure.Properties.HotTrackItems = False
        cmbUTFStructure.Properties.NullText = ""
        cmbUTFStructure.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        cmbUTFStructure.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        cmbUTFStructure.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        cmbUTFStructure.Size = New System.Drawing.Size(175, 22)
        cmbUTFStructure.TabIndex = 7
        ConditionValidationRule18.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule18.ErrorText = "This value is not valid"
        dvpUTFP1.SetValidationRule(cmbUTFStructure, ConditionValidationRule18)
        cmbUTFType.Location = New System.Drawing.Point(276, 181)
        cmbUTFType.Margin = New System.Windows.Forms.Padding(4)
        cmbUTFType.Name = "cmbUTFType"
        cmbUTFType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        cmbUTFType.Properties.Appearance.Options.UseBackColor = True
        cmbUTFType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        cmbUTFType.Properties.DropDownRows = 8
        cmbUTFType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        cmbUTFType.Properties.HotTrackItems = False
        cmbUTFType.Properties.NullText = ""
        cmbUTFType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        cmbUTFType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        cmbUTFType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        cmbUTFType.Size = New System.Drawing.Size(175, 22)
        cmbUTFType.TabIndex = 6
        ConditionValidationRule19.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule19.ErrorText = "This value is not valid"
        dvpUTFP1.SetValidationRule(cmbUTFType, ConditionValidationRule19)
        cmbUTFCommission.Location = New System.Drawing.Point(276, 117)
        cmbUTFCommission.Margin = New System.Windows.Forms.Padding(4)
        cmbUTFCommission.Name = "cmbUTFCommission"
        cmbUTFCommission.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        cmbUTFCommission.Properties.Appearance.Options.UseBackColor = True
        cmbUTFCommission.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        cmbUTFCommission.Properties.DropDownRows = 8
        cmbUTFCommission.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        cmbUTFCommission.Properties.HotTrackItems = False
        cmbUTFCommission.Properties.NullText = ""
        cmbUTFCommission.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        cmbUTFCommission.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        cmbUTFCommission.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        cmbUTFCommission.Size = New System.Drawing.Size(175, 22)
        cmbUTFCommission.TabIndex = 4
    End Sub
End Class
