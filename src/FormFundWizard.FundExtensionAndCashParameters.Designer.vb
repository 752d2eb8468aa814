Partial Class FormFundWizard
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule15 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule14 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule20 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule16 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule10 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule12 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule13 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule17 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.txtRegNo.Properties.Appearance.Options.UseBackColor = True
        Me.txtRegNo.Size = New System.Drawing.Size(175, 24)
        Me.txtRegNo.TabIndex = 1091
        '
        'CmbMSIC
        '
        Me.CmbMSIC.Location = New System.Drawing.Point(565, 248)
        Me.CmbMSIC.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbMSIC.Name = "CmbMSIC"
        Me.CmbMSIC.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbMSIC.Properties.Appearance.Options.UseBackColor = True
        Me.CmbMSIC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbMSIC.Properties.DropDownRows = 8
        Me.CmbMSIC.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbMSIC.Properties.HotTrackItems = False
        Me.CmbMSIC.Properties.NullText = ""
        Me.CmbMSIC.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbMSIC.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbMSIC.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbMSIC.Size = New System.Drawing.Size(175, 24)
        Me.CmbMSIC.TabIndex = 1089
        '
        'TxtTINNo
        '
        Me.TxtTINNo.Location = New System.Drawing.Point(192, 248)
        Me.TxtTINNo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtTINNo.Name = "TxtTINNo"
        Me.TxtTINNo.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtTINNo.Properties.Appearance.Options.UseBackColor = True
        Me.TxtTINNo.Size = New System.Drawing.Size(175, 24)
        Me.TxtTINNo.TabIndex = 1090
        '
        'ChkForceSell
        '
        Me.ChkForceSell.Location = New System.Drawing.Point(192, 225)
        Me.ChkForceSell.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ChkForceSell.Name = "ChkForceSell"
        Me.ChkForceSell.Properties.Caption = ""
        Me.ChkForceSell.Size = New System.Drawing.Size(175, 23)
        Me.ChkForceSell.TabIndex = 21
        '
        'LblAccountCAT
        '
        Me.LblAccountCAT.AutoSize = True
        Me.LblAccountCAT.BackColor = System.Drawing.Color.Transparent
        Me.LblAccountCAT.Location = New System.Drawing.Point(26, 7)
        Me.LblAccountCAT.Name = "LblAccountCAT"
        Me.LblAccountCAT.Size = New System.Drawing.Size(93, 16)
        Me.LblAccountCAT.TabIndex = 54
        Me.LblAccountCAT.Text = "LblAccountCAT"
        '
        'LblForceSell
        '
        Me.LblForceSell.AutoSize = True
        Me.LblForceSell.BackColor = System.Drawing.Color.Transparent
        Me.LblForceSell.Location = New System.Drawing.Point(26, 227)
        Me.LblForceSell.Name = "LblForceSell"
        Me.LblForceSell.Size = New System.Drawing.Size(77, 16)
        Me.LblForceSell.TabIndex = 1088
        Me.LblForceSell.Text = "LblForceSell"
        '
        'LblEPFInvestmentCode
        '
        Me.LblEPFInvestmentCode.AutoSize = True
        Me.LblEPFInvestmentCode.BackColor = System.Drawing.Color.Transparent
        Me.LblEPFInvestmentCode.Location = New System.Drawing.Point(399, 104)
        Me.LblEPFInvestmentCode.Name = "LblEPFInvestmentCode"
        Me.LblEPFInvestmentCode.Size = New System.Drawing.Size(137, 16)
        Me.LblEPFInvestmentCode.TabIndex = 53
        Me.LblEPFInvestmentCode.Text = "LblEPFInvestmentCode"
        '
        'CmbCommissionCat
        '
        Me.CmbCommissionCat.Location = New System.Drawing.Point(192, 200)
        Me.CmbCommissionCat.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbCommissionCat.Name = "CmbCommissionCat"
        Me.CmbCommissionCat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Redo)})
        Me.CmbCommissionCat.Properties.DropDownRows = 8
        Me.CmbCommissionCat.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbCommissionCat.Properties.HotTrackItems = False
        Me.CmbCommissionCat.Properties.MaxLength = 15
        Me.CmbCommissionCat.Properties.NullText = ""
        Me.CmbCommissionCat.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbCommissionCat.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbCommissionCat.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCommissionCat.Size = New System.Drawing.Size(175, 24)
        Me.CmbCommissionCat.TabIndex = 20
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpPageCashParameters.SetValidationRule(Me.CmbCommissionCat, ConditionValidationRule1)
        '
        'LblNetWorthMillion
        '
        Me.LblNetWorthMillion.AutoSize = True
        Me.LblNetWorthMillion.BackColor = System.Drawing.Color.Transparent
        Me.LblNetWorthMillion.Location = New System.Drawing.Point(399, 227)
        Me.LblNetWorthMillion.Name = "LblNetWorthMillion"
        Me.LblNetWorthMillion.Size = New System.Drawing.Size(114, 16)
        Me.LblNetWorthMillion.TabIndex = 55
        Me.LblNetWorthMillion.Text = "LblNetWorthMillion"
        Me.LblNetWorthMillion.Visible = False
        '
        'LblCommissionCat
        '
        Me.LblCommissionCat.AutoSize = True
        Me.LblCommissionCat.BackColor = System.Drawing.Color.Transparent
        Me.LblCommissionCat.Location = New System.Drawing.Point(26, 203)
        Me.LblCommissionCat.Name = "LblCommissionCat"
        Me.LblCommissionCat.Size = New System.Drawing.Size(112, 16)
        Me.LblCommissionCat.TabIndex = 1086
        Me.LblCommissionCat.Text = "LblCommissionCat"
        '
        'LblTimeHorizon
        '
        Me.LblTimeHorizon.AutoSize = True
        Me.LblTimeHorizon.BackColor = System.Drawing.Color.Transparent
        Me.LblTimeHorizon.Location = New System.Drawing.Point(399, 7)
        Me.LblTimeHorizon.Name = "LblTimeHorizon"
        Me.LblTimeHorizon.Size = New System.Drawing.Size(96, 16)
        Me.LblTimeHorizon.TabIndex = 56
        Me.LblTimeHorizon.Text = "LblTimeHorizon"
        '
        'LblDiscretionaryFlag
        '
        Me.LblDiscretionaryFlag.AutoSize = True
        Me.LblDiscretionaryFlag.BackColor = System.Drawing.Color.Transparent
        Me.LblDiscretionaryFlag.Location = New System.Drawing.Point(399, 203)
        Me.LblDiscretionaryFlag.Name = "LblDiscretionaryFlag"
        Me.LblDiscretionaryFlag.Size = New System.Drawing.Size(122, 16)
        Me.LblDiscretionaryFlag.TabIndex = 1085
        Me.LblDiscretionaryFlag.Text = "LblDiscretionaryFlag"
        '
        'LblAccountRegDate
        '
        Me.LblAccountRegDate.AutoSize = True
        Me.LblAccountRegDate.BackColor = System.Drawing.Color.Transparent
        Me.LblAccountRegDate.Location = New System.Drawing.Point(26, 32)
        Me.LblAccountRegDate.Name = "LblAccountRegDate"
        Me.LblAccountRegDate.Size = New System.Drawing.Size(117, 16)
        Me.LblAccountRegDate.TabIndex = 46
        Me.LblAccountRegDate.Text = "LblAccountRegDate"
        '
        'CmbDiscretionaryFlag
        '
        Me.CmbDiscretionaryFlag.Location = New System.Drawing.Point(565, 200)
        Me.CmbDiscretionaryFlag.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbDiscretionaryFlag.Name = "CmbDiscretionaryFlag"
        Me.CmbDiscretionaryFlag.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.CmbDiscretionaryFlag.Properties.Appearance.Options.UseBackColor = True
        Me.CmbDiscretionaryFlag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbDiscretionaryFlag.Properties.Items.AddRange(New Object() {"0 - N/A", "1 - Discretionary", "2 - Non-Discretionary"})
        Me.CmbDiscretionaryFlag.Size = New System.Drawing.Size(175, 24)
        Me.CmbDiscretionaryFlag.TabIndex = 30
        ConditionValidationRule15.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule15.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_2.SetValidationRule(Me.CmbDiscretionaryFlag, ConditionValidationRule15)
        '
        'LblIndividualInstitutionRank
        '
        Me.LblIndividualInstitutionRank.AutoSize = True
        Me.LblIndividualInstitutionRank.BackColor = System.Drawing.Color.Transparent
        Me.LblIndividualInstitutionRank.Location = New System.Drawing.Point(26, 57)
        Me.LblIndividualInstitutionRank.Name = "LblIndividualInstitutionRank"
        Me.LblIndividualInstitutionRank.Size = New System.Drawing.Size(146, 16)
        Me.LblIndividualInstitutionRank.TabIndex = 44
        Me.LblIndividualInstitutionRank.Text = "IndividualInstitutionRank"
        '
        'TxtPPAAccountNo
        '
        Me.TxtPPAAccountNo.Location = New System.Drawing.Point(565, 175)
        Me.TxtPPAAccountNo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtPPAAccountNo.Name = "TxtPPAAccountNo"
        Me.TxtPPAAccountNo.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.TxtPPAAccountNo.Properties.Appearance.Options.UseBackColor = True
        Me.TxtPPAAccountNo.Properties.MaxLength = 15
        Me.TxtPPAAccountNo.Size = New System.Drawing.Size(175, 24)
        Me.TxtPPAAccountNo.TabIndex = 29
        '
        'LblDistributionChannel
        '
        Me.LblDistributionChannel.AutoSize = True
        Me.LblDistributionChannel.BackColor = System.Drawing.Color.Transparent
        Me.LblDistributionChannel.Location = New System.Drawing.Point(26, 82)
        Me.LblDistributionChannel.Name = "LblDistributionChannel"
        Me.LblDistributionChannel.Size = New System.Drawing.Size(134, 16)
        Me.LblDistributionChannel.TabIndex = 43
        Me.LblDistributionChannel.Text = "LblDistributionChannel"
        '
        'LblPPAAccountNo
        '
        Me.LblPPAAccountNo.AutoSize = True
        Me.LblPPAAccountNo.BackColor = System.Drawing.Color.Transparent
        Me.LblPPAAccountNo.Location = New System.Drawing.Point(399, 178)
        Me.LblPPAAccountNo.Name = "LblPPAAccountNo"
        Me.LblPPAAccountNo.Size = New System.Drawing.Size(106, 16)
        Me.LblPPAAccountNo.TabIndex = 1084
        Me.LblPPAAccountNo.Text = "LblPPAAccountNo"
        '
        'LblWholesaleFlag
        '
        Me.LblWholesaleFlag.AutoSize = True
        Me.LblWholesaleFlag.BackColor = System.Drawing.Color.Transparent
        Me.LblWholesaleFlag.Location = New System.Drawing.Point(26, 104)
        Me.LblWholesaleFlag.Name = "LblWholesaleFlag"
        Me.LblWholesaleFlag.Size = New System.Drawing.Size(107, 16)
        Me.LblWholesaleFlag.TabIndex = 42
        Me.LblWholesaleFlag.Text = "LblWholesaleFlag"
        '
        'TxtPRSMainFund
        '
        Me.TxtPRSMainFund.Location = New System.Drawing.Point(565, 151)
        Me.TxtPRSMainFund.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtPRSMainFund.Name = "TxtPRSMainFund"
        Me.TxtPRSMainFund.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.TxtPRSMainFund.Properties.Appearance.Options.UseBackColor = True
        Me.TxtPRSMainFund.Properties.MaxLength = 15
        Me.TxtPRSMainFund.Size = New System.Drawing.Size(175, 24)
        Me.TxtPRSMainFund.TabIndex = 28
        '
        'LblDormantAlert
        '
        Me.LblDormantAlert.AutoSize = True
        Me.LblDormantAlert.BackColor = System.Drawing.Color.Transparent
        Me.LblDormantAlert.Location = New System.Drawing.Point(26, 130)
        Me.LblDormantAlert.Name = "LblDormantAlert"
        Me.LblDormantAlert.Size = New System.Drawing.Size(100, 16)
        Me.LblDormantAlert.TabIndex = 45
        Me.LblDormantAlert.Text = "LblDormantAlert"
        '
        'LblPRSMainFund
        '
        Me.LblPRSMainFund.AutoSize = True
        Me.LblPRSMainFund.BackColor = System.Drawing.Color.Transparent
        Me.LblPRSMainFund.Location = New System.Drawing.Point(399, 154)
        Me.LblPRSMainFund.Name = "LblPRSMainFund"
        Me.LblPRSMainFund.Size = New System.Drawing.Size(102, 16)
        Me.LblPRSMainFund.TabIndex = 1083
        Me.LblPRSMainFund.Text = "LblPRSMainFund"
        '
        'LblRiskAppetite
        '
        Me.LblRiskAppetite.AutoSize = True
        Me.LblRiskAppetite.BackColor = System.Drawing.Color.Transparent
        Me.LblRiskAppetite.Location = New System.Drawing.Point(399, 32)
        Me.LblRiskAppetite.Name = "LblRiskAppetite"
        Me.LblRiskAppetite.Size = New System.Drawing.Size(94, 16)
        Me.LblRiskAppetite.TabIndex = 58
        Me.LblRiskAppetite.Text = "LblRiskAppetite"
        '
        'LblWrapFee
        '
        Me.LblWrapFee.AutoSize = True
        Me.LblWrapFee.BackColor = System.Drawing.Color.Transparent
        Me.LblWrapFee.Location = New System.Drawing.Point(26, 178)
        Me.LblWrapFee.Name = "LblWrapFee"
        Me.LblWrapFee.Size = New System.Drawing.Size(76, 16)
        Me.LblWrapFee.TabIndex = 1081
        Me.LblWrapFee.Text = "LblWrapFee"
        '
        'LblCashflow
        '
        Me.LblCashflow.AutoSize = True
        Me.LblCashflow.BackColor = System.Drawing.Color.Transparent
        Me.LblCashflow.Location = New System.Drawing.Point(399, 57)
        Me.LblCashflow.Name = "LblCashflow"
        Me.LblCashflow.Size = New System.Drawing.Size(76, 16)
        Me.LblCashflow.TabIndex = 115
        Me.LblCashflow.Text = "LblCashflow"
        '
        'ChkPRSFlag
        '
        Me.ChkPRSFlag.Location = New System.Drawing.Point(565, 128)
        Me.ChkPRSFlag.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ChkPRSFlag.Name = "ChkPRSFlag"
        Me.ChkPRSFlag.Properties.Caption = ""
        Me.ChkPRSFlag.Size = New System.Drawing.Size(175, 23)
        Me.ChkPRSFlag.TabIndex = 27
        '
        'DtAccountRegDate
        '
        Me.DtAccountRegDate.EditValue = Nothing
        Me.DtAccountRegDate.Location = New System.Drawing.Point(192, 29)
        Me.DtAccountRegDate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.DtAccountRegDate.Name = "DtAccountRegDate"
        Me.DtAccountRegDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtAccountRegDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DtAccountRegDate.Size = New System.Drawing.Size(146, 24)
        Me.DtAccountRegDate.TabIndex = 13
        '
        'CmbWrapFee
        '
        Me.CmbWrapFee.Location = New System.Drawing.Point(192, 175)
        Me.CmbWrapFee.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbWrapFee.Name = "CmbWrapFee"
        Me.CmbWrapFee.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.CmbWrapFee.Properties.Appearance.Options.UseBackColor = True
        Me.CmbWrapFee.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Redo)})
        Me.CmbWrapFee.Properties.DropDownRows = 8
        Me.CmbWrapFee.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbWrapFee.Properties.HotTrackItems = False
        Me.CmbWrapFee.Properties.MaxLength = 19
        Me.CmbWrapFee.Properties.NullText = ""
        Me.CmbWrapFee.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbWrapFee.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbWrapFee.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbWrapFee.Size = New System.Drawing.Size(175, 24)
        Me.CmbWrapFee.TabIndex = 19
        '
        'ChkWholesaleFlag
        '
        Me.ChkWholesaleFlag.Location = New System.Drawing.Point(192, 104)
        Me.ChkWholesaleFlag.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ChkWholesaleFlag.Name = "ChkWholesaleFlag"
        Me.ChkWholesaleFlag.Properties.Caption = ""
        Me.ChkWholesaleFlag.Size = New System.Drawing.Size(175, 23)
        Me.ChkWholesaleFlag.TabIndex = 16
        '
        'LblPRSFlag
        '
        Me.LblPRSFlag.AutoSize = True
        Me.LblPRSFlag.BackColor = System.Drawing.Color.Transparent
        Me.LblPRSFlag.Location = New System.Drawing.Point(399, 130)
        Me.LblPRSFlag.Name = "LblPRSFlag"
        Me.LblPRSFlag.Size = New System.Drawing.Size(71, 16)
        Me.LblPRSFlag.TabIndex = 120
        Me.LblPRSFlag.Text = "LblPRSFlag"
        '
        'TxtDormantAlert
        '
        Me.TxtDormantAlert.EditValue = ""
        Me.TxtDormantAlert.Location = New System.Drawing.Point(192, 127)
        Me.TxtDormantAlert.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtDormantAlert.Name = "TxtDormantAlert"
        Me.TxtDormantAlert.Properties.MaxLength = 2
        Me.TxtDormantAlert.Size = New System.Drawing.Size(175, 24)
        Me.TxtDormantAlert.TabIndex = 17
        ConditionValidationRule14.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule14.ErrorText = "This value is not valid"
        Me.dvpPageCashParameters.SetValidationRule(Me.TxtDormantAlert, ConditionValidationRule14)
        '
        'ChkWrapFlag
        '
        Me.ChkWrapFlag.Location = New System.Drawing.Point(192, 152)
        Me.ChkWrapFlag.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ChkWrapFlag.Name = "ChkWrapFlag"
        Me.ChkWrapFlag.Properties.Caption = ""
        Me.ChkWrapFlag.Size = New System.Drawing.Size(175, 23)
        Me.ChkWrapFlag.TabIndex = 18
        '
        'TxtEPFInvestmentCode
        '
        Me.TxtEPFInvestmentCode.EditValue = ""
        Me.TxtEPFInvestmentCode.Location = New System.Drawing.Point(565, 101)
        Me.TxtEPFInvestmentCode.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtEPFInvestmentCode.Name = "TxtEPFInvestmentCode"
        Me.TxtEPFInvestmentCode.Size = New System.Drawing.Size(175, 24)
        Me.TxtEPFInvestmentCode.TabIndex = 26
        '
        'LblWrapFlag
        '
        Me.LblWrapFlag.AutoSize = True
        Me.LblWrapFlag.BackColor = System.Drawing.Color.Transparent
        Me.LblWrapFlag.Location = New System.Drawing.Point(26, 154)
        Me.LblWrapFlag.Name = "LblWrapFlag"
        Me.LblWrapFlag.Size = New System.Drawing.Size(79, 16)
        Me.LblWrapFlag.TabIndex = 118
        Me.LblWrapFlag.Text = "LblWrapFlag"
        '
        'LblEPFFlag
        '
        Me.LblEPFFlag.AutoSize = True
        Me.LblEPFFlag.BackColor = System.Drawing.Color.Transparent
        Me.LblEPFFlag.Location = New System.Drawing.Point(399, 82)
        Me.LblEPFFlag.Name = "LblEPFFlag"
        Me.LblEPFFlag.Size = New System.Drawing.Size(53, 16)
        Me.LblEPFFlag.TabIndex = 116
        Me.LblEPFFlag.Text = "EPFFlag"
        '
        'CmbCashflow
        '
        Me.CmbCashflow.Location = New System.Drawing.Point(565, 54)
        Me.CmbCashflow.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbCashflow.Name = "CmbCashflow"
        Me.CmbCashflow.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbCashflow.Properties.DropDownRows = 8
        Me.CmbCashflow.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbCashflow.Properties.HotTrackItems = False
        Me.CmbCashflow.Properties.MaxLength = 15
        Me.CmbCashflow.Properties.NullText = ""
        Me.CmbCashflow.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbCashflow.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbCashflow.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCashflow.Size = New System.Drawing.Size(175, 24)
        Me.CmbCashflow.TabIndex = 24
        '
        'ChkEPFFlag
        '
        Me.ChkEPFFlag.Location = New System.Drawing.Point(565, 80)
        Me.ChkEPFFlag.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ChkEPFFlag.Name = "ChkEPFFlag"
        Me.ChkEPFFlag.Properties.Caption = ""
        Me.ChkEPFFlag.Size = New System.Drawing.Size(175, 23)
        Me.ChkEPFFlag.TabIndex = 25
        '
        'CmbRiskAppetite
        '
        Me.CmbRiskAppetite.Location = New System.Drawing.Point(565, 29)
        Me.CmbRiskAppetite.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbRiskAppetite.Name = "CmbRiskAppetite"
        Me.CmbRiskAppetite.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbRiskAppetite.Properties.DropDownRows = 8
        Me.CmbRiskAppetite.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbRiskAppetite.Properties.HotTrackItems = False
        Me.CmbRiskAppetite.Properties.MaxLength = 15
        Me.CmbRiskAppetite.Properties.NullText = ""
        Me.CmbRiskAppetite.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbRiskAppetite.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbRiskAppetite.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbRiskAppetite.Size = New System.Drawing.Size(175, 24)
        Me.CmbRiskAppetite.TabIndex = 23
        '
        'CmbFundCAT
        '
        Me.CmbFundCAT.Location = New System.Drawing.Point(192, 4)
        Me.CmbFundCAT.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbFundCAT.Name = "CmbFundCAT"
        Me.CmbFundCAT.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Redo)})
        Me.CmbFundCAT.Properties.DropDownRows = 8
        Me.CmbFundCAT.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbFundCAT.Properties.HotTrackItems = False
        Me.CmbFundCAT.Properties.MaxLength = 15
        Me.CmbFundCAT.Properties.NullText = ""
        Me.CmbFundCAT.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbFundCAT.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbFundCAT.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbFundCAT.Size = New System.Drawing.Size(175, 24)
        Me.CmbFundCAT.TabIndex = 12
        ConditionValidationRule20.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule20.ErrorText = "This value is not valid"
        Me.dvpPageCashParameters.SetValidationRule(Me.CmbFundCAT, ConditionValidationRule20)
        '
        'CmbTimeHorizon
        '
        Me.CmbTimeHorizon.Location = New System.Drawing.Point(565, 4)
        Me.CmbTimeHorizon.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbTimeHorizon.Name = "CmbTimeHorizon"
        Me.CmbTimeHorizon.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbTimeHorizon.Properties.DropDownRows = 8
        Me.CmbTimeHorizon.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbTimeHorizon.Properties.HotTrackItems = False
        Me.CmbTimeHorizon.Properties.MaxLength = 15
        Me.CmbTimeHorizon.Properties.NullText = ""
        Me.CmbTimeHorizon.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbTimeHorizon.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbTimeHorizon.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbTimeHorizon.Size = New System.Drawing.Size(175, 24)
        Me.CmbTimeHorizon.TabIndex = 22
        '
        'CmbIndividualInstitutionRank
        '
        Me.CmbIndividualInstitutionRank.Location = New System.Drawing.Point(192, 54)
        Me.CmbIndividualInstitutionRank.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbIndividualInstitutionRank.Name = "CmbIndividualInstitutionRank"
        Me.CmbIndividualInstitutionRank.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbIndividualInstitutionRank.Properties.DropDownRows = 8
        Me.CmbIndividualInstitutionRank.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbIndividualInstitutionRank.Properties.HotTrackItems = False
        Me.CmbIndividualInstitutionRank.Properties.MaxLength = 15
        Me.CmbIndividualInstitutionRank.Properties.NullText = ""
        Me.CmbIndividualInstitutionRank.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbIndividualInstitutionRank.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbIndividualInstitutionRank.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbIndividualInstitutionRank.Size = New System.Drawing.Size(175, 24)
        Me.CmbIndividualInstitutionRank.TabIndex = 14
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpPageCashParameters.SetValidationRule(Me.CmbIndividualInstitutionRank, ConditionValidationRule5)
        '
        'CmbNetWorthMillion
        '
        Me.CmbNetWorthMillion.Location = New System.Drawing.Point(565, 224)
        Me.CmbNetWorthMillion.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbNetWorthMillion.Name = "CmbNetWorthMillion"
        Me.CmbNetWorthMillion.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbNetWorthMillion.Properties.DropDownRows = 8
        Me.CmbNetWorthMillion.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbNetWorthMillion.Properties.HotTrackItems = False
        Me.CmbNetWorthMillion.Properties.MaxLength = 15
        Me.CmbNetWorthMillion.Properties.NullText = ""
        Me.CmbNetWorthMillion.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbNetWorthMillion.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbNetWorthMillion.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbNetWorthMillion.Size = New System.Drawing.Size(175, 24)
        Me.CmbNetWorthMillion.TabIndex = 31
        Me.CmbNetWorthMillion.Visible = False
        '
        'CmbDistributionChannel
        '
        Me.CmbDistributionChannel.Location = New System.Drawing.Point(192, 79)
        Me.CmbDistributionChannel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbDistributionChannel.Name = "CmbDistributionChannel"
        Me.CmbDistributionChannel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbDistributionChannel.Properties.DropDownRows = 8
        Me.CmbDistributionChannel.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbDistributionChannel.Properties.HotTrackItems = False
        Me.CmbDistributionChannel.Properties.MaxLength = 15
        Me.CmbDistributionChannel.Properties.NullText = ""
        Me.CmbDistributionChannel.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbDistributionChannel.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbDistributionChannel.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbDistributionChannel.Size = New System.Drawing.Size(175, 24)
        Me.CmbDistributionChannel.TabIndex = 15
        ConditionValidationRule16.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule16.ErrorText = "This value is not valid"
        Me.dvpPageCashParameters.SetValidationRule(Me.CmbDistributionChannel, ConditionValidationRule16)
        '
        'grpCashParameter
        '
        Me.grpCashParameter.Controls.Add(Me.lblFG2)
        Me.grpCashParameter.Controls.Add(Me.cmbFG2)
        Me.grpCashParameter.Controls.Add(Me.lblCshAccVal)
        Me.grpCashParameter.Controls.Add(Me.CboCshAccVal)
        Me.grpCashParameter.Controls.Add(Me.cmbCshFundAutoCap)
        Me.grpCashParameter.Controls.Add(Me.lblPairingFundAutoCap)
        Me.grpCashParameter.Controls.Add(Me.CmbSMFIslamic)
        Me.grpCashParameter.Controls.Add(Me.CmbLimitGroup)
        Me.grpCashParameter.Controls.Add(Me.CmbPlaceFlag)
        Me.grpCashParameter.Controls.Add(Me.txtMaxTenor)
        Me.grpCashParameter.Controls.Add(Me.txtCreditLimit)
        Me.grpCashParameter.Controls.Add(Me.txt31DayLimit)
        Me.grpCashParameter.Controls.Add(Me.txt7DayLimit)
        Me.grpCashParameter.Controls.Add(Me.txtPrintCashFlag)
        Me.grpCashParameter.Controls.Add(Me.CmbCashCPGroup)
        Me.grpCashParameter.Controls.Add(Me.LblMaxTenor)
        Me.grpCashParameter.Controls.Add(Me.LblCreditLimit)
        Me.grpCashParameter.Controls.Add(Me.Lbl31DayLimit)
        Me.grpCashParameter.Controls.Add(Me.Lbl7DayLimit)
        Me.grpCashParameter.Controls.Add(Me.LblPrintCashFlag)
        Me.grpCashParameter.Controls.Add(Me.LblSMFIslamic)
        Me.grpCashParameter.Controls.Add(Me.LblLimitGroup)
        Me.grpCashParameter.Controls.Add(Me.LblPlaceFlag)
        Me.grpCashParameter.Controls.Add(Me.LblCashCPGroup)
        Me.grpCashParameter.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpCashParameter.Location = New System.Drawing.Point(0, 0)
        Me.grpCashParameter.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.grpCashParameter.Name = "grpCashParameter"
        Me.grpCashParameter.Size = New System.Drawing.Size(782, 188)
        Me.grpCashParameter.TabIndex = 114
        Me.grpCashParameter.Text = "grpCashParameter"
        '
        'lblFG2
        '
        Me.lblFG2.AutoSize = True
        Me.lblFG2.BackColor = System.Drawing.Color.Transparent
        Me.lblFG2.Location = New System.Drawing.Point(401, 138)
        Me.lblFG2.Name = "lblFG2"
        Me.lblFG2.Size = New System.Drawing.Size(43, 16)
        Me.lblFG2.TabIndex = 117
        Me.lblFG2.Text = "lblFG2"
        '
        'cmbFG2
        '
        Me.cmbFG2.Location = New System.Drawing.Point(567, 135)
        Me.cmbFG2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbFG2.Name = "cmbFG2"
        Me.cmbFG2.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbFG2.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFG2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.cmbFG2.Properties.DropDownRows = 8
        Me.cmbFG2.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFG2.Properties.HotTrackItems = False
        Me.cmbFG2.Properties.MaxLength = 20
        Me.cmbFG2.Properties.NullText = ""
        Me.cmbFG2.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFG2.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFG2.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFG2.Size = New System.Drawing.Size(175, 24)
        Me.cmbFG2.TabIndex = 10
        '
        'lblCshAccVal
        '
        Me.lblCshAccVal.AutoSize = True
        Me.lblCshAccVal.BackColor = System.Drawing.Color.Transparent
        Me.lblCshAccVal.Location = New System.Drawing.Point(401, 163)
        Me.lblCshAccVal.Name = "lblCshAccVal"
        Me.lblCshAccVal.Size = New System.Drawing.Size(80, 16)
        Me.lblCshAccVal.TabIndex = 115
        Me.lblCshAccVal.Text = "lblCshAccVal"
        '
        'CboCshAccVal
        '
        Me.CboCshAccVal.Location = New System.Drawing.Point(567, 160)
        Me.CboCshAccVal.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CboCshAccVal.Name = "CboCshAccVal"
        Me.CboCshAccVal.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CboCshAccVal.Properties.Appearance.Options.UseBackColor = True
        Me.CboCshAccVal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CboCshAccVal.Properties.Items.AddRange(New Object() {"0 - Start accrual on T+1 day", "1 - Start accrual on T Day"})
        Me.CboCshAccVal.Size = New System.Drawing.Size(175, 24)
        Me.CboCshAccVal.TabIndex = 11
        ConditionValidationRule10.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule10.ErrorText = "This value is not valid"
        Me.dvpPageCashParameters.SetValidationRule(Me.CboCshAccVal, ConditionValidationRule10)
        '
        'cmbCshFundAutoCap
        '
        Me.cmbCshFundAutoCap.Location = New System.Drawing.Point(567, 109)
        Me.cmbCshFundAutoCap.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbCshFundAutoCap.Name = "cmbCshFundAutoCap"
        Me.cmbCshFundAutoCap.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbCshFundAutoCap.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCshFundAutoCap.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.cmbCshFundAutoCap.Properties.DropDownRows = 8
        Me.cmbCshFundAutoCap.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbCshFundAutoCap.Properties.HotTrackItems = False
        Me.cmbCshFundAutoCap.Properties.MaxLength = 20
        Me.cmbCshFundAutoCap.Properties.NullText = ""
        Me.cmbCshFundAutoCap.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCshFundAutoCap.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbCshFundAutoCap.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCshFundAutoCap.Size = New System.Drawing.Size(175, 24)
        Me.cmbCshFundAutoCap.TabIndex = 9
        '
        'lblPairingFundAutoCap
        '
        Me.lblPairingFundAutoCap.AutoSize = True
        Me.lblPairingFundAutoCap.BackColor = System.Drawing.Color.Transparent
        Me.lblPairingFundAutoCap.Location = New System.Drawing.Point(401, 112)
        Me.lblPairingFundAutoCap.Name = "lblPairingFundAutoCap"
        Me.lblPairingFundAutoCap.Size = New System.Drawing.Size(136, 16)
        Me.lblPairingFundAutoCap.TabIndex = 58
        Me.lblPairingFundAutoCap.Text = "lblPairingFundAutoCap"
        '
        'CmbSMFIslamic
        '
        Me.CmbSMFIslamic.Location = New System.Drawing.Point(567, 83)
        Me.CmbSMFIslamic.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbSMFIslamic.Name = "CmbSMFIslamic"
        Me.CmbSMFIslamic.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbSMFIslamic.Properties.Appearance.Options.UseBackColor = True
        Me.CmbSMFIslamic.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbSMFIslamic.Properties.Items.AddRange(New Object() {"No", "Yes"})
        Me.CmbSMFIslamic.Size = New System.Drawing.Size(175, 24)
        Me.CmbSMFIslamic.TabIndex = 8
        ConditionValidationRule12.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule12.ErrorText = "This value is not valid"
        Me.dvpPageCashParameters.SetValidationRule(Me.CmbSMFIslamic, ConditionValidationRule12)
        '
        'CmbLimitGroup
        '
        Me.CmbLimitGroup.Location = New System.Drawing.Point(567, 57)
        Me.CmbLimitGroup.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbLimitGroup.Name = "CmbLimitGroup"
        Me.CmbLimitGroup.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbLimitGroup.Properties.Appearance.Options.UseBackColor = True
        Me.CmbLimitGroup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbLimitGroup.Properties.Items.AddRange(New Object() {"0 - Not Group For Limit", "1 - Group For Limit"})
        Me.CmbLimitGroup.Size = New System.Drawing.Size(175, 24)
        Me.CmbLimitGroup.TabIndex = 7
        ConditionValidationRule13.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule13.ErrorText = "This value is not valid"
        Me.dvpPageCashParameters.SetValidationRule(Me.CmbLimitGroup, ConditionValidationRule13)
        '
        'CmbPlaceFlag
        '
        Me.CmbPlaceFlag.Location = New System.Drawing.Point(567, 31)
        Me.CmbPlaceFlag.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbPlaceFlag.Name = "CmbPlaceFlag"
        Me.CmbPlaceFlag.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbPlaceFlag.Properties.Appearance.Options.UseBackColor = True
        Me.CmbPlaceFlag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbPlaceFlag.Properties.Items.AddRange(New Object() {"0 - N/A", "1 - Place Sheet", "2 - Place2 Sheet", "3 - Place UT Sheet", "4 - External Managed Sheet"})
        Me.CmbPlaceFlag.Size = New System.Drawing.Size(175, 24)
        Me.CmbPlaceFlag.TabIndex = 6
        ConditionValidationRule17.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule17.ErrorText = "This value is not valid"
        Me.dvpPageCashParameters.SetValidationRule(Me.CmbPlaceFlag, ConditionValidationRule17)
        '
        'txtMaxTenor
        '
        Me.txtMaxTenor.EditValue = "0"
        Me.txtMaxTenor.Location = New System.Drawing.Point(194, 160)
        Me.txtMaxTenor.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtMaxTenor.Name = "txtMaxTenor"
        Me.txtMaxTenor.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtMaxTenor.Properties.Appearance.Options.UseBackColor = True
        Me.txtMaxTenor.Properties.MaxLength = 15
        Me.txtMaxTenor.Size = New System.Drawing.Size(175, 24)
        Me.txtMaxTenor.TabIndex = 5
    End Sub

End Class
