Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider

Partial Class FormFundWizard
    Inherits DevExpress.XtraEditors.XtraForm

    <DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim ConditionValidation1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule
        Dim ConditionValidation2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule
        Dim ConditionValidation3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule
        Dim ConditionValidation4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule
        Dim ConditionValidation6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule
        Dim ConditionValidation14 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule
        Dim ConditionValidation15 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule
        Dim ConditionValidation16 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormFundWizard))
        Dim ConditionValidation18 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule
        Dim ConditionValidation19 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule
        Dim ConditionValidation22 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule
        Dim ConditionValidation12 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule
        Dim ConditionValidation11 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule
        Dim ConditionValidation10 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule
        Dim ConditionValidation9 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule
        Dim ConditionValidation8 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule
        Dim ConditionValidation7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule
        Dim ConditionValidation17 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule
        Dim ConditionValidation20 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule
        Dim ConditionValidation21 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule
        '
        'CmbCshInvType
        '
        Me.CmbCshInvType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton, New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.OK)})
        Me.CmbCshInvType.Properties.DropDownRows = 8
        Me.CmbCshInvType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbCshInvType.Properties.HotTrackItems = False
        Me.CmbCshInvType.Properties.MaxLength = 10
        Me.CmbCshInvType.Properties.NullText = ""
        Me.CmbCshInvType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbCshInvType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbCshInvType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCshInvType.Size = New System.Drawing.Size(175, 24)
        Me.CmbCshInvType.TabIndex = 1092
        ConditionValidation1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidation1.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_1.SetValidationRule(Me.CmbCshInvType, ConditionValidation1)
        '
        'lblCshInvType
        '
        Me.lblCshInvType.AutoSize = True
        Me.lblCshInvType.BackColor = System.Drawing.Color.Transparent
        Me.lblCshInvType.Location = New System.Drawing.Point(390, 318)
        Me.lblCshInvType.Name = "lblCshInvType"
        Me.lblCshInvType.Size = New System.Drawing.Size(87, 16)
        Me.lblCshInvType.TabIndex = 1091
        Me.lblCshInvType.Text = "lblCshInvType"
        '
        'txtPerfFeeRate
        '
        Me.txtPerfFeeRate.Location = New System.Drawing.Point(549, 582)
        Me.txtPerfFeeRate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtPerfFeeRate.Name = "txtPerfFeeRate"
        Me.txtPerfFeeRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtPerfFeeRate.Properties.Appearance.Options.UseBackColor = True
        Me.txtPerfFeeRate.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtPerfFeeRate.Properties.MaskSettings.Set("mask", "p6")
        Me.txtPerfFeeRate.Properties.MaxLength = 15
        Me.txtPerfFeeRate.Size = New System.Drawing.Size(175, 24)
        Me.txtPerfFeeRate.TabIndex = 40
        ConditionValidation2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidation2.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_2.SetValidationRule(Me.txtPerfFeeRate, ConditionValidation2)
        ConditionValidation3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidation3.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_1.SetValidationRule(Me.txtPerfFeeRate, ConditionValidation3)
        '
        'cmbPerfFeeFreq
        '
        Me.cmbPerfFeeFreq.Location = New System.Drawing.Point(549, 551)
        Me.cmbPerfFeeFreq.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbPerfFeeFreq.Name = "cmbPerfFeeFreq"
        Me.cmbPerfFeeFreq.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbPerfFeeFreq.Properties.Appearance.Options.UseBackColor = True
        Me.cmbPerfFeeFreq.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPerfFeeFreq.Properties.Items.AddRange(New Object() {"0 - Not Applicable", "1 - Once a Year", "2 - Twice a Year"})
        Me.cmbPerfFeeFreq.Size = New System.Drawing.Size(175, 24)
        Me.cmbPerfFeeFreq.TabIndex = 39
        ConditionValidation4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidation4.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_2.SetValidationRule(Me.cmbPerfFeeFreq, ConditionValidation4)
        ConditionValidation6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidation6.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_1.SetValidationRule(Me.cmbPerfFeeFreq, ConditionValidation6)
        '
        'LblPerfFeeRate
        '
        Me.LblPerfFeeRate.AutoSize = True
        Me.LblPerfFeeRate.BackColor = System.Drawing.Color.Transparent
        Me.LblPerfFeeRate.Location = New System.Drawing.Point(390, 583)
        Me.LblPerfFeeRate.Name = "LblPerfFeeRate"
        Me.LblPerfFeeRate.Size = New System.Drawing.Size(94, 16)
        Me.LblPerfFeeRate.TabIndex = 1090
        Me.LblPerfFeeRate.Text = "LblPerfFeeRate"
        '
        'LblPerfFeeFreq
        '
        Me.LblPerfFeeFreq.AutoSize = True
        Me.LblPerfFeeFreq.BackColor = System.Drawing.Color.Transparent
        Me.LblPerfFeeFreq.Location = New System.Drawing.Point(390, 555)
        Me.LblPerfFeeFreq.Name = "LblPerfFeeFreq"
        Me.LblPerfFeeFreq.Size = New System.Drawing.Size(94, 16)
        Me.LblPerfFeeFreq.TabIndex = 1089
        Me.LblPerfFeeFreq.Text = "LblPerfFeeFreq"
        '
        'LblTrusteeFee
        '
        Me.LblTrusteeFee.AutoSize = True
        Me.LblTrusteeFee.BackColor = System.Drawing.Color.Transparent
        Me.LblTrusteeFee.Location = New System.Drawing.Point(390, 527)
        Me.LblTrusteeFee.Name = "LblTrusteeFee"
        Me.LblTrusteeFee.Size = New System.Drawing.Size(89, 16)
        Me.LblTrusteeFee.TabIndex = 1088
        Me.LblTrusteeFee.Text = "LblTrusteeFee"
        '
        'CmbTrusteeFee
        '
        Me.CmbTrusteeFee.Location = New System.Drawing.Point(549, 522)
        Me.CmbTrusteeFee.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbTrusteeFee.Name = "CmbTrusteeFee"
        Me.CmbTrusteeFee.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbTrusteeFee.Properties.Appearance.Options.UseBackColor = True
        Me.CmbTrusteeFee.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton, New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.OK)})
        Me.CmbTrusteeFee.Properties.DropDownRows = 8
        Me.CmbTrusteeFee.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbTrusteeFee.Properties.HotTrackItems = False
        Me.CmbTrusteeFee.Properties.NullText = ""
        Me.CmbTrusteeFee.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbTrusteeFee.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbTrusteeFee.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbTrusteeFee.Size = New System.Drawing.Size(175, 24)
        Me.CmbTrusteeFee.TabIndex = 38
        ConditionValidation14.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidation14.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_1.SetValidationRule(Me.CmbTrusteeFee, ConditionValidation14)
        '
        'LblEOYRolloverGrace
        '
        Me.LblEOYRolloverGrace.AutoSize = True
        Me.LblEOYRolloverGrace.BackColor = System.Drawing.Color.Transparent
        Me.LblEOYRolloverGrace.Location = New System.Drawing.Point(14, 558)
        Me.LblEOYRolloverGrace.Name = "LblEOYRolloverGrace"
        Me.LblEOYRolloverGrace.Size = New System.Drawing.Size(126, 16)
        Me.LblEOYRolloverGrace.TabIndex = 1087
        Me.LblEOYRolloverGrace.Text = "LblEOYRolloverGrace"
        '
        'CboEOYRolloverGrace
        '
        Me.CboEOYRolloverGrace.Location = New System.Drawing.Point(185, 554)
        Me.CboEOYRolloverGrace.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CboEOYRolloverGrace.Name = "CboEOYRolloverGrace"
        Me.CboEOYRolloverGrace.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CboEOYRolloverGrace.Properties.Appearance.Options.UseBackColor = True
        Me.CboEOYRolloverGrace.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CboEOYRolloverGrace.Properties.Items.AddRange(New Object() {"0 Mths", "1 Mths", "2 Mths", "3 Mths", "4 Mths", "5 Mths", "6 Mths"})
        Me.CboEOYRolloverGrace.Size = New System.Drawing.Size(175, 24)
        Me.CboEOYRolloverGrace.TabIndex = 18
        ConditionValidation15.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidation15.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_1.SetValidationRule(Me.CboEOYRolloverGrace, ConditionValidation15)
        '
        'CmbMirrorFund
        '
        Me.CmbMirrorFund.Location = New System.Drawing.Point(185, 526)
        Me.CmbMirrorFund.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbMirrorFund.Name = "CmbMirrorFund"
        Me.CmbMirrorFund.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbMirrorFund.Properties.Appearance.Options.UseBackColor = True
        Me.CmbMirrorFund.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbMirrorFund.Properties.DropDownRows = 8
        Me.CmbMirrorFund.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbMirrorFund.Properties.HotTrackItems = False
        Me.CmbMirrorFund.Properties.MaxLength = 15
        Me.CmbMirrorFund.Properties.NullText = ""
        Me.CmbMirrorFund.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbMirrorFund.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbMirrorFund.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbMirrorFund.Size = New System.Drawing.Size(175, 24)
        Me.CmbMirrorFund.TabIndex = 17
        ConditionValidation16.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidation16.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_1.SetValidationRule(Me.CmbMirrorFund, ConditionValidation16)
        '
        'LabelMirrorFund
        '
        Me.LabelMirrorFund.AutoSize = True
        Me.LabelMirrorFund.BackColor = System.Drawing.Color.Transparent
        Me.LabelMirrorFund.Location = New System.Drawing.Point(14, 527)
        Me.LabelMirrorFund.Name = "LabelMirrorFund"
        Me.LabelMirrorFund.Size = New System.Drawing.Size(101, 16)
        Me.LabelMirrorFund.TabIndex = 1086
        Me.LabelMirrorFund.Text = "LabelMirrorFund"
        '
        'btnImpRatio
        '
        Me.btnImpRatio.ImageOptions.Image = CType(resources.GetObject("btnImpRatio.ImageOptions.Image"), System.Drawing.Image)
        Me.btnImpRatio.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnImpRatio.Location = New System.Drawing.Point(185, 642)
        Me.btnImpRatio.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnImpRatio.Name = "btnImpRatio"
        Me.btnImpRatio.Size = New System.Drawing.Size(145, 46)
        Me.btnImpRatio.TabIndex = 20
        Me.btnImpRatio.Text = "btnImpRatio"
        '
        'LblIncPurificationFlag
        '
        Me.LblIncPurificationFlag.AutoSize = True
        Me.LblIncPurificationFlag.BackColor = System.Drawing.Color.Transparent
        Me.LblIncPurificationFlag.Location = New System.Drawing.Point(16, 587)
        Me.LblIncPurificationFlag.Name = "LblIncPurificationFlag"
        Me.LblIncPurificationFlag.Size = New System.Drawing.Size(128, 16)
        Me.LblIncPurificationFlag.TabIndex = 1085
        Me.LblIncPurificationFlag.Text = "LblIncPurificationFlag"
        '
        'CmbIncPurificationFlag
        '
        Me.CmbIncPurificationFlag.Location = New System.Drawing.Point(185, 583)
        Me.CmbIncPurificationFlag.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbIncPurificationFlag.Name = "CmbIncPurificationFlag"
        Me.CmbIncPurificationFlag.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbIncPurificationFlag.Properties.Appearance.Options.UseBackColor = True
        Me.CmbIncPurificationFlag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbIncPurificationFlag.Properties.Items.AddRange(New Object() {"No", "Yes"})
        Me.CmbIncPurificationFlag.Size = New System.Drawing.Size(175, 24)
        Me.CmbIncPurificationFlag.TabIndex = 19
        ConditionValidation18.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidation18.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_1.SetValidationRule(Me.CmbIncPurificationFlag, ConditionValidation18)
        '
        'LblManagementFee
        '
        Me.LblManagementFee.AutoSize = True
        Me.LblManagementFee.BackColor = System.Drawing.Color.Transparent
        Me.LblManagementFee.Location = New System.Drawing.Point(390, 497)
        Me.LblManagementFee.Name = "LblManagementFee"
        Me.LblManagementFee.Size = New System.Drawing.Size(119, 16)
        Me.LblManagementFee.TabIndex = 1079
        Me.LblManagementFee.Text = "LblManagementFee"
        '
        'CmbManagementFee
        '
        Me.CmbManagementFee.Location = New System.Drawing.Point(549, 494)
        Me.CmbManagementFee.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbManagementFee.Name = "CmbManagementFee"
        Me.CmbManagementFee.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbManagementFee.Properties.Appearance.Options.UseBackColor = True
        Me.CmbManagementFee.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton, New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.OK)})
        Me.CmbManagementFee.Properties.DropDownRows = 8
        Me.CmbManagementFee.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbManagementFee.Properties.HotTrackItems = False
        Me.CmbManagementFee.Properties.MaxLength = 19
        Me.CmbManagementFee.Properties.NullText = ""
        Me.CmbManagementFee.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbManagementFee.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbManagementFee.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbManagementFee.Size = New System.Drawing.Size(175, 24)
        Me.CmbManagementFee.TabIndex = 37
        ConditionValidation19.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidation19.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_1.SetValidationRule(Me.CmbManagementFee, ConditionValidation19)
        '
        'LblModelCode
        '
        Me.LblModelCode.AutoSize = True
        Me.LblModelCode.BackColor = System.Drawing.Color.Transparent
        Me.LblModelCode.Location = New System.Drawing.Point(390, 466)
        Me.LblModelCode.Name = "LblModelCode"
        Me.LblModelCode.Size = New System.Drawing.Size(87, 16)
        Me.LblModelCode.TabIndex = 1078
        Me.LblModelCode.Text = "LblModelCode"
        '
        'txtModalCode
        '
        Me.txtModalCode.Location = New System.Drawing.Point(549, 464)
        Me.txtModalCode.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtModalCode.Name = "txtModalCode"
        Me.txtModalCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtModalCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtModalCode.Properties.MaxLength = 20
        Me.txtModalCode.Size = New System.Drawing.Size(175, 24)
        Me.txtModalCode.TabIndex = 36
        '
        'LblInvType
        '
        Me.LblInvType.AutoSize = True
        Me.LblInvType.BackColor = System.Drawing.Color.Transparent
        Me.LblInvType.Location = New System.Drawing.Point(390, 410)
        Me.LblInvType.Name = "LblInvType"
        Me.LblInvType.Size = New System.Drawing.Size(69, 16)
        Me.LblInvType.TabIndex = 1077
        Me.LblInvType.Text = "LblInvType"
        '
        'CmbInvType
        '
        Me.CmbInvType.Location = New System.Drawing.Point(549, 406)
        Me.CmbInvType.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbInvType.Name = "CmbInvType"
        Me.CmbInvType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbInvType.Properties.Appearance.Options.UseBackColor = True
        Me.CmbInvType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton, New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.OK)})
        Me.CmbInvType.Properties.DropDownRows = 8
        Me.CmbInvType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbInvType.Properties.HotTrackItems = False
        Me.CmbInvType.Properties.MaxLength = 10
        Me.CmbInvType.Properties.NullText = ""
        Me.CmbInvType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbInvType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbInvType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbInvType.Size = New System.Drawing.Size(175, 24)
        Me.CmbInvType.TabIndex = 34
        ConditionValidation22.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidation22.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_1.SetValidationRule(Me.CmbInvType, ConditionValidation22)
        '
        'CmbShadow
        '
        Me.CmbShadow.Location = New System.Drawing.Point(185, 494)
        Me.CmbShadow.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbShadow.Name = "CmbShadow"
        Me.CmbShadow.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbShadow.Properties.Appearance.Options.UseBackColor = True
        Me.CmbShadow.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbShadow.Properties.Items.AddRange(New Object() {"0-Non Shadow", "1-Currency Shadow", "2-Underlying Shadow"})
        Me.CmbShadow.Size = New System.Drawing.Size(175, 24)
        Me.CmbShadow.TabIndex = 16
        ConditionValidation12.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidation12.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_2.SetValidationRule(Me.CmbShadow, ConditionValidation12)
        ConditionValidation11.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidation11.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_1.SetValidationRule(Me.CmbShadow, ConditionValidation11)
        '
        'LabelShadow
        '
        Me.LabelShadow.AutoSize = True
        Me.LabelShadow.BackColor = System.Drawing.Color.Transparent
        Me.LabelShadow.Location = New System.Drawing.Point(14, 498)
        Me.LabelShadow.Name = "LabelShadow"
        Me.LabelShadow.Size = New System.Drawing.Size(84, 16)
        Me.LabelShadow.TabIndex = 1076
        Me.LabelShadow.Text = "LabelShadow"
        '
        'CmbFundStrategy
        '
        Me.CmbFundStrategy.Location = New System.Drawing.Point(185, 466)
        Me.CmbFundStrategy.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbFundStrategy.Name = "CmbFundStrategy"
        Me.CmbFundStrategy.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbFundStrategy.Properties.Appearance.Options.UseBackColor = True
        Me.CmbFundStrategy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton, New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.OK)})
        Me.CmbFundStrategy.Properties.DropDownRows = 8
        Me.CmbFundStrategy.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbFundStrategy.Properties.HotTrackItems = False
        Me.CmbFundStrategy.Properties.MaxLength = 50
        Me.CmbFundStrategy.Properties.NullText = ""
        Me.CmbFundStrategy.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbFundStrategy.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbFundStrategy.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbFundStrategy.Size = New System.Drawing.Size(175, 24)
        Me.CmbFundStrategy.TabIndex = 15
        ConditionValidation10.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidation10.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_1.SetValidationRule(Me.CmbFundStrategy, ConditionValidation10)
        '
        'LblFundStrategy
        '
        Me.LblFundStrategy.AutoSize = True
        Me.LblFundStrategy.BackColor = System.Drawing.Color.Transparent
        Me.LblFundStrategy.Location = New System.Drawing.Point(14, 469)
        Me.LblFundStrategy.Name = "LblFundStrategy"
        Me.LblFundStrategy.Size = New System.Drawing.Size(100, 16)
        Me.LblFundStrategy.TabIndex = 1075
        Me.LblFundStrategy.Text = "LblFundStrategy"
        '
        'LblFundGLPrefixMap
        '
        Me.LblFundGLPrefixMap.AutoSize = True
        Me.LblFundGLPrefixMap.BackColor = System.Drawing.Color.Transparent
        Me.LblFundGLPrefixMap.Location = New System.Drawing.Point(390, 441)
        Me.LblFundGLPrefixMap.Name = "LblFundGLPrefixMap"
        Me.LblFundGLPrefixMap.Size = New System.Drawing.Size(122, 16)
        Me.LblFundGLPrefixMap.TabIndex = 1074
        Me.LblFundGLPrefixMap.Text = "LblFundGLPrefixMap"
        '
        'txtFundGLPrefixMap
        '
        Me.txtFundGLPrefixMap.Location = New System.Drawing.Point(549, 434)
        Me.txtFundGLPrefixMap.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtFundGLPrefixMap.Name = "txtFundGLPrefixMap"
        Me.txtFundGLPrefixMap.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtFundGLPrefixMap.Properties.Appearance.Options.UseBackColor = True
        Me.txtFundGLPrefixMap.Properties.MaxLength = 20
        Me.txtFundGLPrefixMap.Size = New System.Drawing.Size(175, 24)
        Me.txtFundGLPrefixMap.TabIndex = 35
        '
        'txtADINumber
        '
        Me.txtADINumber.Location = New System.Drawing.Point(185, 434)
        Me.txtADINumber.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtADINumber.Name = "txtADINumber"
        Me.txtADINumber.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtADINumber.Properties.Appearance.Options.UseBackColor = True
        Me.txtADINumber.Properties.MaxLength = 20
        Me.txtADINumber.Size = New System.Drawing.Size(175, 24)
        Me.txtADINumber.TabIndex = 14
        '
        'CmbADI
        '
        Me.CmbADI.Location = New System.Drawing.Point(185, 409)
        Me.CmbADI.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbADI.Name = "CmbADI"
        Me.CmbADI.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbADI.Properties.Appearance.Options.UseBackColor = True
        Me.CmbADI.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbADI.Properties.DropDownRows = 8
        Me.CmbADI.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbADI.Properties.HotTrackItems = False
        Me.CmbADI.Properties.MaxLength = 20
        Me.CmbADI.Properties.NullText = ""
        Me.CmbADI.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbADI.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbADI.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbADI.Size = New System.Drawing.Size(175, 24)
        Me.CmbADI.TabIndex = 13
        '
        'LblADINumber
        '
        Me.LblADINumber.AutoSize = True
        Me.LblADINumber.BackColor = System.Drawing.Color.Transparent
        Me.LblADINumber.Location = New System.Drawing.Point(14, 441)
        Me.LblADINumber.Name = "LblADINumber"
        Me.LblADINumber.Size = New System.Drawing.Size(89, 16)
        Me.LblADINumber.TabIndex = 1073
        Me.LblADINumber.Text = "LblADINumber"
        '
        'LblADI
        '
        Me.LblADI.AutoSize = True
        Me.LblADI.BackColor = System.Drawing.Color.Transparent
        Me.LblADI.Location = New System.Drawing.Point(14, 414)
        Me.LblADI.Name = "LblADI"
        Me.LblADI.Size = New System.Drawing.Size(44, 16)
        Me.LblADI.TabIndex = 1072
        Me.LblADI.Text = "LblADI"
        '
        'lblEqtInvType
        '
        Me.lblEqtInvType.AutoSize = True
        Me.lblEqtInvType.BackColor = System.Drawing.Color.Transparent
        Me.lblEqtInvType.Location = New System.Drawing.Point(390, 378)
        Me.lblEqtInvType.Name = "lblEqtInvType"
        Me.lblEqtInvType.Size = New System.Drawing.Size(84, 16)
        Me.lblEqtInvType.TabIndex = 1063
        Me.lblEqtInvType.Text = "lblEqtInvType"
        '
        'CmbEqtInvType
        '
        Me.CmbEqtInvType.Location = New System.Drawing.Point(549, 377)
        Me.CmbEqtInvType.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbEqtInvType.Name = "CmbEqtInvType"
        Me.CmbEqtInvType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbEqtInvType.Properties.Appearance.Options.UseBackColor = True
        Me.CmbEqtInvType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton, New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.OK)})
        Me.CmbEqtInvType.Properties.DropDownRows = 8
        Me.CmbEqtInvType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbEqtInvType.Properties.HotTrackItems = False
        Me.CmbEqtInvType.Properties.MaxLength = 10
        Me.CmbEqtInvType.Properties.NullText = ""
        Me.CmbEqtInvType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbEqtInvType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbEqtInvType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbEqtInvType.Size = New System.Drawing.Size(175, 24)
        Me.CmbEqtInvType.TabIndex = 33
        ConditionValidation9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidation9.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_1.SetValidationRule(Me.CmbEqtInvType, ConditionValidation9)
        '
        'lblBndInvType
        '
        Me.lblBndInvType.AutoSize = True
        Me.lblBndInvType.BackColor = System.Drawing.Color.Transparent
        Me.lblBndInvType.Location = New System.Drawing.Point(390, 346)
        Me.lblBndInvType.Name = "lblBndInvType"
        Me.lblBndInvType.Size = New System.Drawing.Size(87, 16)
        Me.lblBndInvType.TabIndex = 1062
        Me.lblBndInvType.Text = "lblBndInvType"
        '
        'CmbBndInvType
        '
        Me.CmbBndInvType.Location = New System.Drawing.Point(549, 345)
        Me.CmbBndInvType.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbBndInvType.Name = "CmbBndInvType"
        Me.CmbBndInvType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbBndInvType.Properties.Appearance.Options.UseBackColor = True
        Me.CmbBndInvType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton, New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.OK)})
        Me.CmbBndInvType.Properties.DropDownRows = 8
        Me.CmbBndInvType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbBndInvType.Properties.HotTrackItems = False
        Me.CmbBndInvType.Properties.MaxLength = 10
        Me.CmbBndInvType.Properties.NullText = ""
        Me.CmbBndInvType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbBndInvType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbBndInvType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbBndInvType.Size = New System.Drawing.Size(175, 24)
        Me.CmbBndInvType.TabIndex = 32
        ConditionValidation8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidation8.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_1.SetValidationRule(Me.CmbBndInvType, ConditionValidation8)
        '
        'LblFundType
        '
        Me.LblFundType.AutoSize = True
        Me.LblFundType.BackColor = System.Drawing.Color.Transparent
        Me.LblFundType.Location = New System.Drawing.Point(390, 286)
        Me.LblFundType.Name = "LblFundType"
        Me.LblFundType.Size = New System.Drawing.Size(80, 16)
        Me.LblFundType.TabIndex = 1061
        Me.LblFundType.Text = "LblFundType"
        '
        'CmbFundType
        '
        Me.CmbFundType.Location = New System.Drawing.Point(549, 281)
        Me.CmbFundType.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbFundType.Name = "CmbFundType"
        Me.CmbFundType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbFundType.Properties.Appearance.Options.UseBackColor = True
        Me.CmbFundType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton, New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.OK)})
        Me.CmbFundType.Properties.DropDownRows = 8
        Me.CmbFundType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbFundType.Properties.HotTrackItems = False
        Me.CmbFundType.Properties.NullText = ""
        Me.CmbFundType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbFundType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbFundType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbFundType.Size = New System.Drawing.Size(175, 24)
        Me.CmbFundType.TabIndex = 31
        ConditionValidation7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidation7.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_1.SetValidationRule(Me.CmbFundType, ConditionValidation7)
        '
        'CmbFundCDSAccount
        '
        Me.CmbFundCDSAccount.Location = New System.Drawing.Point(549, 254)
        Me.CmbFundCDSAccount.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbFundCDSAccount.Name = "CmbFundCDSAccount"
        Me.CmbFundCDSAccount.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbFundCDSAccount.Properties.Appearance.Options.UseBackColor = True
        Me.CmbFundCDSAccount.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton, New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.OK)})
        Me.CmbFundCDSAccount.Properties.DropDownRows = 8
        Me.CmbFundCDSAccount.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbFundCDSAccount.Properties.HotTrackItems = False
        Me.CmbFundCDSAccount.Properties.MaxLength = 19
        Me.CmbFundCDSAccount.Properties.NullText = ""
        Me.CmbFundCDSAccount.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbFundCDSAccount.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbFundCDSAccount.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbFundCDSAccount.Size = New System.Drawing.Size(175, 24)
        Me.CmbFundCDSAccount.TabIndex = 30
        ConditionValidation17.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidation17.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_1.SetValidationRule(Me.CmbFundCDSAccount, ConditionValidation17)
        '
        'CmbFundCustodian
        '
        Me.CmbFundCustodian.Location = New System.Drawing.Point(185, 614)
        Me.CmbFundCustodian.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbFundCustodian.Name = "CmbFundCustodian"
        Me.CmbFundCustodian.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbFundCustodian.Properties.Appearance.Options.UseBackColor = True
        Me.CmbFundCustodian.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbFundCustodian.Properties.DropDownRows = 8
        Me.CmbFundCustodian.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbFundCustodian.Properties.HotTrackItems = False
        Me.CmbFundCustodian.Properties.MaxLength = 20
        Me.CmbFundCustodian.Properties.NullText = ""
        Me.CmbFundCustodian.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbFundCustodian.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbFundCustodian.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbFundCustodian.Size = New System.Drawing.Size(175, 24)
        Me.CmbFundCustodian.TabIndex = 29
        ConditionValidation20.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidation20.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_1.SetValidationRule(Me.CmbFundCustodian, ConditionValidation20)
        '
        'CmbFundManager
        '
        Me.CmbFundManager.Location = New System.Drawing.Point(185, 379)
        Me.CmbFundManager.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbFundManager.Name = "CmbFundManager"
        Me.CmbFundManager.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbFundManager.Properties.Appearance.Options.UseBackColor = True
        Me.CmbFundManager.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton, New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.OK)})
        Me.CmbFundManager.Properties.DropDownRows = 8
        Me.CmbFundManager.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbFundManager.Properties.HotTrackItems = False
        Me.CmbFundManager.Properties.MaxLength = 15
        Me.CmbFundManager.Properties.NullText = ""
        Me.CmbFundManager.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbFundManager.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbFundManager.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbFundManager.Size = New System.Drawing.Size(175, 24)
        Me.CmbFundManager.TabIndex = 12
        ConditionValidation21.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidation21.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_1.SetValidationRule(Me.CmbFundManager, ConditionValidation21)
        '
        'CmbForignLiquidityCurrency
        '
        Me.CmbForignLiquidityCurrency.Location = New System.Drawing.Point(185, 347)
        Me.CmbForignLiquidityCurrency.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbForignLiquidityCurrency.Name = "CmbForignLiquidityCurrency"
        Me.CmbForignLiquidityCurrency.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbForignLiquidityCurrency.Properties.Appearance.Options.UseBackColor = True
        Me.CmbForignLiquidityCurrency.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton, New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.OK)})
        Me.CmbForignLiquidityCurrency.Properties.DropDownRows = 8
        Me.CmbForignLiquidityCurrency.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
    End Sub

End Class
