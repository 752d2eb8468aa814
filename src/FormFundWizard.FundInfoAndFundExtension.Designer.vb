Partial Class FormFundWizard
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule
        Dim ConditionValidationRule8 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule
        Dim ConditionValidationRule9 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule
        Dim ConditionValidationRule10 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule
        Dim ConditionValidationRule11 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule
        Dim ConditionValidationRule12 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule
        Dim ConditionValidationRule13 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule
        Dim ConditionValidationRule14 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule
        '
        'CmbForignLiquidityCurrency
        '
        Me.CmbForignLiquidityCurrency.Properties.HotTrackItems = False
        Me.CmbForignLiquidityCurrency.Properties.MaxLength = 3
        Me.CmbForignLiquidityCurrency.Properties.NullText = ""
        Me.CmbForignLiquidityCurrency.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbForignLiquidityCurrency.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbForignLiquidityCurrency.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbForignLiquidityCurrency.Size = New System.Drawing.Size(175, 24)
        Me.CmbForignLiquidityCurrency.TabIndex = 11
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_1.SetValidationRule(Me.CmbForignLiquidityCurrency, ConditionValidationRule4)
        '
        'CmbPaymentEntityFor
        '
        Me.CmbPaymentEntityFor.Location = New System.Drawing.Point(185, 315)
        Me.CmbPaymentEntityFor.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbPaymentEntityFor.Name = "CmbPaymentEntityFor"
        Me.CmbPaymentEntityFor.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbPaymentEntityFor.Properties.Appearance.Options.UseBackColor = True
        Me.CmbPaymentEntityFor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Redo)})
        Me.CmbPaymentEntityFor.Properties.DropDownRows = 8
        Me.CmbPaymentEntityFor.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbPaymentEntityFor.Properties.HotTrackItems = False
        Me.CmbPaymentEntityFor.Properties.MaxLength = 20
        Me.CmbPaymentEntityFor.Properties.NullText = ""
        Me.CmbPaymentEntityFor.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbPaymentEntityFor.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbPaymentEntityFor.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbPaymentEntityFor.Size = New System.Drawing.Size(175, 24)
        Me.CmbPaymentEntityFor.TabIndex = 10
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_1.SetValidationRule(Me.CmbPaymentEntityFor, ConditionValidationRule5)
        '
        'CmbPaymentEntityLoc
        '
        Me.CmbPaymentEntityLoc.Location = New System.Drawing.Point(185, 286)
        Me.CmbPaymentEntityLoc.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbPaymentEntityLoc.Name = "CmbPaymentEntityLoc"
        Me.CmbPaymentEntityLoc.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbPaymentEntityLoc.Properties.Appearance.Options.UseBackColor = True
        Me.CmbPaymentEntityLoc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Redo)})
        Me.CmbPaymentEntityLoc.Properties.DropDownRows = 8
        Me.CmbPaymentEntityLoc.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbPaymentEntityLoc.Properties.HotTrackItems = False
        Me.CmbPaymentEntityLoc.Properties.MaxLength = 20
        Me.CmbPaymentEntityLoc.Properties.NullText = ""
        Me.CmbPaymentEntityLoc.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbPaymentEntityLoc.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbPaymentEntityLoc.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbPaymentEntityLoc.Size = New System.Drawing.Size(175, 24)
        Me.CmbPaymentEntityLoc.TabIndex = 9
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_1.SetValidationRule(Me.CmbPaymentEntityLoc, ConditionValidationRule6)
        '
        'CmbCompanyID
        '
        Me.CmbCompanyID.Location = New System.Drawing.Point(185, 254)
        Me.CmbCompanyID.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbCompanyID.Name = "CmbCompanyID"
        Me.CmbCompanyID.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCompanyID.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCompanyID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbCompanyID.Properties.DropDownRows = 8
        Me.CmbCompanyID.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbCompanyID.Properties.HotTrackItems = False
        Me.CmbCompanyID.Properties.MaxLength = 5
        Me.CmbCompanyID.Properties.NullText = ""
        Me.CmbCompanyID.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbCompanyID.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbCompanyID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCompanyID.Size = New System.Drawing.Size(175, 24)
        Me.CmbCompanyID.TabIndex = 8
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_1.SetValidationRule(Me.CmbCompanyID, ConditionValidationRule7)
        '
        'LblFundCDSAccount
        '
        Me.LblFundCDSAccount.AutoSize = True
        Me.LblFundCDSAccount.BackColor = System.Drawing.Color.Transparent
        Me.LblFundCDSAccount.Location = New System.Drawing.Point(390, 255)
        Me.LblFundCDSAccount.Name = "LblFundCDSAccount"
        Me.LblFundCDSAccount.Size = New System.Drawing.Size(121, 16)
        Me.LblFundCDSAccount.TabIndex = 1058
        Me.LblFundCDSAccount.Text = "LblFundCDSAccount"
        '
        'LblFundCustodian
        '
        Me.LblFundCustodian.AutoSize = True
        Me.LblFundCustodian.BackColor = System.Drawing.Color.Transparent
        Me.LblFundCustodian.Location = New System.Drawing.Point(14, 615)
        Me.LblFundCustodian.Name = "LblFundCustodian"
        Me.LblFundCustodian.Size = New System.Drawing.Size(108, 16)
        Me.LblFundCustodian.TabIndex = 1059
        Me.LblFundCustodian.Text = "LblFundCustodian"
        '
        'LblFundManager
        '
        Me.LblFundManager.AutoSize = True
        Me.LblFundManager.BackColor = System.Drawing.Color.Transparent
        Me.LblFundManager.Location = New System.Drawing.Point(14, 382)
        Me.LblFundManager.Name = "LblFundManager"
        Me.LblFundManager.Size = New System.Drawing.Size(102, 16)
        Me.LblFundManager.TabIndex = 1055
        Me.LblFundManager.Text = "LblFundManager"
        '
        'LblForeignLiqCurrency
        '
        Me.LblForeignLiqCurrency.AutoSize = True
        Me.LblForeignLiqCurrency.BackColor = System.Drawing.Color.Transparent
        Me.LblForeignLiqCurrency.Location = New System.Drawing.Point(14, 350)
        Me.LblForeignLiqCurrency.Name = "LblForeignLiqCurrency"
        Me.LblForeignLiqCurrency.Size = New System.Drawing.Size(134, 16)
        Me.LblForeignLiqCurrency.TabIndex = 1056
        Me.LblForeignLiqCurrency.Text = "LblForeignLiqCurrency"
        '
        'LblForeignPaymentEntity
        '
        Me.LblForeignPaymentEntity.AutoSize = True
        Me.LblForeignPaymentEntity.BackColor = System.Drawing.Color.Transparent
        Me.LblForeignPaymentEntity.Location = New System.Drawing.Point(14, 318)
        Me.LblForeignPaymentEntity.Name = "LblForeignPaymentEntity"
        Me.LblForeignPaymentEntity.Size = New System.Drawing.Size(147, 16)
        Me.LblForeignPaymentEntity.TabIndex = 1060
        Me.LblForeignPaymentEntity.Text = "LblForeignPaymentEntity"
        '
        'LblLocalPaymentEntity
        '
        Me.LblLocalPaymentEntity.AutoSize = True
        Me.LblLocalPaymentEntity.BackColor = System.Drawing.Color.Transparent
        Me.LblLocalPaymentEntity.Location = New System.Drawing.Point(14, 286)
        Me.LblLocalPaymentEntity.Name = "LblLocalPaymentEntity"
        Me.LblLocalPaymentEntity.Size = New System.Drawing.Size(133, 16)
        Me.LblLocalPaymentEntity.TabIndex = 1054
        Me.LblLocalPaymentEntity.Text = "LblLocalPaymentEntity"
        '
        'LblCompanyId
        '
        Me.LblCompanyId.AutoSize = True
        Me.LblCompanyId.BackColor = System.Drawing.Color.Transparent
        Me.LblCompanyId.Location = New System.Drawing.Point(14, 255)
        Me.LblCompanyId.Name = "LblCompanyId"
        Me.LblCompanyId.Size = New System.Drawing.Size(88, 16)
        Me.LblCompanyId.TabIndex = 1057
        Me.LblCompanyId.Text = "LblCompanyId"
        '
        'txtFundCode
        '
        Me.txtFundCode.Location = New System.Drawing.Point(185, 25)
        Me.txtFundCode.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtFundCode.Name = "txtFundCode"
        Me.txtFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtFundCode.Properties.MaxLength = 15
        Me.txtFundCode.Size = New System.Drawing.Size(175, 24)
        Me.txtFundCode.TabIndex = 1
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_1.SetValidationRule(Me.txtFundCode, ConditionValidationRule8)
        '
        'txtFundName
        '
        Me.txtFundName.Location = New System.Drawing.Point(185, 57)
        Me.txtFundName.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtFundName.Name = "txtFundName"
        Me.txtFundName.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtFundName.Properties.Appearance.Options.UseBackColor = True
        Me.txtFundName.Properties.MaxLength = 350
        Me.txtFundName.Size = New System.Drawing.Size(292, 24)
        Me.txtFundName.TabIndex = 2
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_1.SetValidationRule(Me.txtFundName, ConditionValidationRule9)
        '
        'txtFundDescription
        '
        Me.txtFundDescription.Location = New System.Drawing.Point(185, 89)
        Me.txtFundDescription.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtFundDescription.Name = "txtFundDescription"
        Me.txtFundDescription.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtFundDescription.Properties.Appearance.Options.UseBackColor = True
        Me.txtFundDescription.Properties.MaxLength = 350
        Me.txtFundDescription.Size = New System.Drawing.Size(292, 24)
        Me.txtFundDescription.TabIndex = 3
        ConditionValidationRule10.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule10.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_1.SetValidationRule(Me.txtFundDescription, ConditionValidationRule10)
        '
        'lblPrefixCheck
        '
        Me.lblPrefixCheck.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblPrefixCheck.Appearance.Image = My.Resources.Resources.Fendaren_Indicator_Yes
        Me.lblPrefixCheck.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPrefixCheck.Appearance.Options.UseForeColor = True
        Me.lblPrefixCheck.Appearance.Options.UseImage = True
        Me.lblPrefixCheck.Appearance.Options.UseImageAlign = True
        Me.lblPrefixCheck.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblPrefixCheck.Location = New System.Drawing.Point(322, 122)
        Me.lblPrefixCheck.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblPrefixCheck.Name = "lblPrefixCheck"
        Me.lblPrefixCheck.Size = New System.Drawing.Size(24, 18)
        Me.lblPrefixCheck.TabIndex = 1043
        Me.lblPrefixCheck.Text = "-"
        Me.lblPrefixCheck.Visible = False
        '
        'txtFundGLPrefix
        '
        Me.txtFundGLPrefix.Location = New System.Drawing.Point(185, 121)
        Me.txtFundGLPrefix.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtFundGLPrefix.Name = "txtFundGLPrefix"
        Me.txtFundGLPrefix.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtFundGLPrefix.Properties.Appearance.Options.UseBackColor = True
        Me.txtFundGLPrefix.Properties.MaxLength = 10
        Me.txtFundGLPrefix.Size = New System.Drawing.Size(118, 24)
        Me.txtFundGLPrefix.TabIndex = 4
        ConditionValidationRule11.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule11.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_1.SetValidationRule(Me.txtFundGLPrefix, ConditionValidationRule11)
        '
        'txtFundSortingIndex
        '
        Me.txtFundSortingIndex.Location = New System.Drawing.Point(185, 153)
        Me.txtFundSortingIndex.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtFundSortingIndex.Name = "txtFundSortingIndex"
        Me.txtFundSortingIndex.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtFundSortingIndex.Properties.Appearance.Options.UseBackColor = True
        Me.txtFundSortingIndex.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtFundSortingIndex.Properties.MaxLength = 15
        Me.txtFundSortingIndex.Size = New System.Drawing.Size(175, 24)
        Me.txtFundSortingIndex.TabIndex = 5
        ConditionValidationRule12.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule12.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_1.SetValidationRule(Me.txtFundSortingIndex, ConditionValidationRule12)
        '
        'cmbFundCountry
        '
        Me.cmbFundCountry.Location = New System.Drawing.Point(185, 218)
        Me.cmbFundCountry.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbFundCountry.Name = "cmbFundCountry"
        Me.cmbFundCountry.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCountry.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFundCountry.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFundCountry.Properties.DropDownRows = 8
        Me.cmbFundCountry.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCountry.Properties.HotTrackItems = False
        Me.cmbFundCountry.Properties.MaxLength = 2
        Me.cmbFundCountry.Properties.NullText = ""
        Me.cmbFundCountry.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCountry.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCountry.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCountry.Size = New System.Drawing.Size(175, 24)
        Me.cmbFundCountry.TabIndex = 7
        ConditionValidationRule13.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule13.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_1.SetValidationRule(Me.cmbFundCountry, ConditionValidationRule13)
        '
        'LblFundCountry
        '
        Me.LblFundCountry.AutoSize = True
        Me.LblFundCountry.BackColor = System.Drawing.Color.Transparent
        Me.LblFundCountry.Location = New System.Drawing.Point(14, 222)
        Me.LblFundCountry.Name = "LblFundCountry"
        Me.LblFundCountry.Size = New System.Drawing.Size(96, 16)
        Me.LblFundCountry.TabIndex = 1042
        Me.LblFundCountry.Text = "LblFundCountry"
        '
        'CmbCurCode
        '
        Me.CmbCurCode.Location = New System.Drawing.Point(185, 185)
        Me.CmbCurCode.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbCurCode.Name = "CmbCurCode"
        Me.CmbCurCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCurCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCurCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Redo)})
        Me.CmbCurCode.Properties.DropDownRows = 8
        Me.CmbCurCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbCurCode.Properties.HotTrackItems = False
        Me.CmbCurCode.Properties.MaxLength = 3
        Me.CmbCurCode.Properties.NullText = ""
        Me.CmbCurCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbCurCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbCurCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCurCode.Size = New System.Drawing.Size(175, 24)
        Me.CmbCurCode.TabIndex = 6
        ConditionValidationRule14.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule14.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_1.SetValidationRule(Me.CmbCurCode, ConditionValidationRule14)
        '
        'grpDeclaration
        '
        Me.grpDeclaration.Controls.Add(Me.ChkSkipLimit)
        Me.grpDeclaration.Controls.Add(Me.ChkRollEOY)
        Me.grpDeclaration.Controls.Add(Me.ChkMonitorFlag)
        Me.grpDeclaration.Controls.Add(Me.ChkPayOtherFee)
        Me.grpDeclaration.Controls.Add(Me.ChkPayManagementFee)
        Me.grpDeclaration.Controls.Add(Me.ChkMGSCash)
        Me.grpDeclaration.Controls.Add(Me.ChkDeclareInactive)
        Me.grpDeclaration.Location = New System.Drawing.Point(495, 7)
        Me.grpDeclaration.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.grpDeclaration.Name = "grpDeclaration"
        Me.grpDeclaration.Size = New System.Drawing.Size(230, 234)
        Me.grpDeclaration.TabIndex = 21
        Me.grpDeclaration.Text = "grpDeclaration"
        '
        'ChkSkipLimit
        '
        Me.ChkSkipLimit.Location = New System.Drawing.Point(14, 199)
        Me.ChkSkipLimit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ChkSkipLimit.Name = "ChkSkipLimit"
        Me.ChkSkipLimit.Properties.Caption = "ChkSkipLimit"
        Me.ChkSkipLimit.Size = New System.Drawing.Size(282, 23)
        Me.ChkSkipLimit.TabIndex = 28
        '
        'ChkRollEOY
        '
        Me.ChkRollEOY.EditValue = True
        Me.ChkRollEOY.Location = New System.Drawing.Point(14, 171)
        Me.ChkRollEOY.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ChkRollEOY.Name = "ChkRollEOY"
        Me.ChkRollEOY.Properties.Caption = "ChkRollEOY"
        Me.ChkRollEOY.Size = New System.Drawing.Size(282, 23)
        Me.ChkRollEOY.TabIndex = 27
        '
        'ChkMonitorFlag
        '
        Me.ChkMonitorFlag.EditValue = True
        Me.ChkMonitorFlag.Location = New System.Drawing.Point(14, 143)
        Me.ChkMonitorFlag.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ChkMonitorFlag.Name = "ChkMonitorFlag"
        Me.ChkMonitorFlag.Properties.Caption = "ChkMonitorFlag"
        Me.ChkMonitorFlag.Size = New System.Drawing.Size(282, 23)
        Me.ChkMonitorFlag.TabIndex = 26
        '
        'ChkPayOtherFee
        '
        Me.ChkPayOtherFee.Location = New System.Drawing.Point(14, 114)
        Me.ChkPayOtherFee.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ChkPayOtherFee.Name = "ChkPayOtherFee"
        Me.ChkPayOtherFee.Properties.Caption = "ChkPayOtherFee"
        Me.ChkPayOtherFee.Size = New System.Drawing.Size(282, 23)
        Me.ChkPayOtherFee.TabIndex = 25
        '
        'ChkPayManagementFee
        '
        Me.ChkPayManagementFee.Location = New System.Drawing.Point(14, 86)
        Me.ChkPayManagementFee.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ChkPayManagementFee.Name = "ChkPayManagementFee"
        Me.ChkPayManagementFee.Properties.Caption = "ChkPayManagementFee"
        Me.ChkPayManagementFee.Size = New System.Drawing.Size(282, 23)
        Me.ChkPayManagementFee.TabIndex = 24
        '
        'ChkMGSCash
        '
        Me.ChkMGSCash.Location = New System.Drawing.Point(14, 58)
        Me.ChkMGSCash.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ChkMGSCash.Name = "ChkMGSCash"
        Me.ChkMGSCash.Properties.Caption = "ChkMGSCash"
        Me.ChkMGSCash.Size = New System.Drawing.Size(282, 23)
        Me.ChkMGSCash.TabIndex = 23
        '
        'ChkDeclareInactive
        '
        Me.ChkDeclareInactive.Location = New System.Drawing.Point(14, 30)
        Me.ChkDeclareInactive.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ChkDeclareInactive.Name = "ChkDeclareInactive"
        Me.ChkDeclareInactive.Properties.Caption = "ChkDeclareInactive"
        Me.ChkDeclareInactive.Size = New System.Drawing.Size(282, 23)
        Me.ChkDeclareInactive.TabIndex = 22
        '
        'LblFundCurrency
        '
        Me.LblFundCurrency.AutoSize = True
        Me.LblFundCurrency.BackColor = System.Drawing.Color.Transparent
        Me.LblFundCurrency.Location = New System.Drawing.Point(14, 190)
        Me.LblFundCurrency.Name = "LblFundCurrency"
        Me.LblFundCurrency.Size = New System.Drawing.Size(103, 16)
        Me.LblFundCurrency.TabIndex = 1039
        Me.LblFundCurrency.Text = "LblFundCurrency"
        '
        'LblFundSortIndex
        '
        Me.LblFundSortIndex.AutoSize = True
        Me.LblFundSortIndex.BackColor = System.Drawing.Color.Transparent
        Me.LblFundSortIndex.Location = New System.Drawing.Point(14, 158)
        Me.LblFundSortIndex.Name = "LblFundSortIndex"
        Me.LblFundSortIndex.Size = New System.Drawing.Size(107, 16)
        Me.LblFundSortIndex.TabIndex = 1040
        Me.LblFundSortIndex.Text = "LblFundSortIndex"
        '
        'LblFundGLPrefix
        '
        Me.LblFundGLPrefix.AutoSize = True
        Me.LblFundGLPrefix.BackColor = System.Drawing.Color.Transparent
        Me.LblFundGLPrefix.Location = New System.Drawing.Point(14, 126)
        Me.LblFundGLPrefix.Name = "LblFundGLPrefix"
        Me.LblFundGLPrefix.Size = New System.Drawing.Size(98, 16)
        Me.LblFundGLPrefix.TabIndex = 1036
        Me.LblFundGLPrefix.Text = "LblFundGLPrefix"
        '
        'LblFundDesc
        '
        Me.LblFundDesc.AutoSize = True
        Me.LblFundDesc.BackColor = System.Drawing.Color.Transparent
        Me.LblFundDesc.Location = New System.Drawing.Point(14, 94)
        Me.LblFundDesc.Name = "LblFundDesc"
        Me.LblFundDesc.Size = New System.Drawing.Size(79, 16)
        Me.LblFundDesc.TabIndex = 1037
        Me.LblFundDesc.Text = "LblFundDesc"
        '
        'LblFundName
        '
        Me.LblFundName.AutoSize = True
        Me.LblFundName.BackColor = System.Drawing.Color.Transparent
        Me.LblFundName.Location = New System.Drawing.Point(14, 62)
        Me.LblFundName.Name = "LblFundName"
        Me.LblFundName.Size = New System.Drawing.Size(85, 16)
        Me.LblFundName.TabIndex = 1038
        Me.LblFundName.Text = "LblFundName"
        '
        'LblFundCode
        '
        Me.LblFundCode.AutoSize = True
        Me.LblFundCode.BackColor = System.Drawing.Color.Transparent
        Me.LblFundCode.Location = New System.Drawing.Point(14, 30)
        Me.LblFundCode.Name = "LblFundCode"
        Me.LblFundCode.Size = New System.Drawing.Size(81, 16)
        Me.LblFundCode.TabIndex = 1035
        Me.LblFundCode.Text = "LblFundCode"
        '
        'PageCashParameters
        '
        Me.PageCashParameters.Controls.Add(Me.GrpFundExtension)
        Me.PageCashParameters.Controls.Add(Me.grpCashParameter)
        Me.PageCashParameters.DescriptionText = "Str_DescText"
        Me.PageCashParameters.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PageCashParameters.Name = "PageCashParameters"
        Me.PageCashParameters.Size = New System.Drawing.Size(782, 552)
        Me.PageCashParameters.Text = "PageCashParameters"
        '
        'GrpFundExtension
        '
        Me.GrpFundExtension.Controls.Add(Me.XtraScrollableControl3)
        Me.GrpFundExtension.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpFundExtension.Location = New System.Drawing.Point(0, 188)
        Me.GrpFundExtension.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GrpFundExtension.Name = "GrpFundExtension"
        Me.GrpFundExtension.Size = New System.Drawing.Size(782, 364)
        Me.GrpFundExtension.TabIndex = 119
        Me.GrpFundExtension.Text = "GrpFundExtension"
        '
        'XtraScrollableControl3
        '
        Me.XtraScrollableControl3.Controls.Add(Me.RadioGrpMode)
        Me.XtraScrollableControl3.Controls.Add(Me.lblAuthorizationSign)
        Me.XtraScrollableControl3.Controls.Add(Me.ChkEInvoice)
        Me.XtraScrollableControl3.Controls.Add(Me.LblEInvoice)
        Me.XtraScrollableControl3.Controls.Add(Me.LblIdentity)
        Me.XtraScrollableControl3.Controls.Add(Me.CmbIdentity)
        Me.XtraScrollableControl3.Controls.Add(Me.LblTaxType)
        Me.XtraScrollableControl3.Controls.Add(Me.LblClassification)
        Me.XtraScrollableControl3.Controls.Add(Me.LblMSIC)
        Me.XtraScrollableControl3.Controls.Add(Me.LblSSTNo)
        Me.XtraScrollableControl3.Controls.Add(Me.LblTINNo)
        Me.XtraScrollableControl3.Controls.Add(Me.LblRegNo)
        Me.XtraScrollableControl3.Controls.Add(Me.CmbTaxType)
        Me.XtraScrollableControl3.Controls.Add(Me.CmbClassification)
        Me.XtraScrollableControl3.Controls.Add(Me.txtSSTNo)
        Me.XtraScrollableControl3.Controls.Add(Me.txtRegNo)
        Me.XtraScrollableControl3.Controls.Add(Me.CmbMSIC)
        Me.XtraScrollableControl3.Controls.Add(Me.TxtTINNo)
        Me.XtraScrollableControl3.Controls.Add(Me.ChkForceSell)
        Me.XtraScrollableControl3.Controls.Add(Me.LblAccountCAT)
        Me.XtraScrollableControl3.Controls.Add(Me.LblForceSell)
        Me.XtraScrollableControl3.Controls.Add(Me.LblEPFInvestmentCode)
        Me.XtraScrollableControl3.Controls.Add(Me.CmbCommissionCat)
        Me.XtraScrollableControl3.Controls.Add(Me.LblNetWorthMillion)
        Me.XtraScrollableControl3.Controls.Add(Me.LblCommissionCat)
        Me.XtraScrollableControl3.Controls.Add(Me.LblTimeHorizon)
        Me.XtraScrollableControl3.Controls.Add(Me.LblDiscretionaryFlag)
        Me.XtraScrollableControl3.Controls.Add(Me.LblAccountRegDate)
        Me.XtraScrollableControl3.Controls.Add(Me.CmbDiscretionaryFlag)
        Me.XtraScrollableControl3.Controls.Add(Me.LblIndividualInstitutionRank)
        Me.XtraScrollableControl3.Controls.Add(Me.TxtPPAAccountNo)
        Me.XtraScrollableControl3.Controls.Add(Me.LblDistributionChannel)
        Me.XtraScrollableControl3.Controls.Add(Me.LblPPAAccountNo)
        Me.XtraScrollableControl3.Controls.Add(Me.LblWholesaleFlag)
        Me.XtraScrollableControl3.Controls.Add(Me.TxtPRSMainFund)
        Me.XtraScrollableControl3.Controls.Add(Me.LblDormantAlert)
        Me.XtraScrollableControl3.Controls.Add(Me.LblPRSMainFund)
        Me.XtraScrollableControl3.Controls.Add(Me.LblRiskAppetite)
        Me.XtraScrollableControl3.Controls.Add(Me.LblWrapFee)
        Me.XtraScrollableControl3.Controls.Add(Me.LblCashflow)
        Me.XtraScrollableControl3.Controls.Add(Me.ChkPRSFlag)
        Me.XtraScrollableControl3.Controls.Add(Me.DtAccountRegDate)
        Me.XtraScrollableControl3.Controls.Add(Me.CmbWrapFee)
        Me.XtraScrollableControl3.Controls.Add(Me.ChkWholesaleFlag)
        Me.XtraScrollableControl3.Controls.Add(Me.LblPRSFlag)
        Me.XtraScrollableControl3.Controls.Add(Me.TxtDormantAlert)
        Me.XtraScrollableControl3.Controls.Add(Me.ChkWrapFlag)
        Me.XtraScrollableControl3.Controls.Add(Me.TxtEPFInvestmentCode)
        Me.XtraScrollableControl3.Controls.Add(Me.LblWrapFlag)
        Me.XtraScrollableControl3.Controls.Add(Me.LblEPFFlag)
        Me.XtraScrollableControl3.Controls.Add(Me.CmbCashflow)
        Me.XtraScrollableControl3.Controls.Add(Me.ChkEPFFlag)
        Me.XtraScrollableControl3.Controls.Add(Me.CmbRiskAppetite)
        Me.XtraScrollableControl3.Controls.Add(Me.CmbFundCAT)
        Me.XtraScrollableControl3.Controls.Add(Me.CmbTimeHorizon)
        Me.XtraScrollableControl3.Controls.Add(Me.CmbIndividualInstitutionRank)
        Me.XtraScrollableControl3.Controls.Add(Me.CmbNetWorthMillion)
        Me.XtraScrollableControl3.Controls.Add(Me.CmbDistributionChannel)
        Me.XtraScrollableControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl3.Location = New System.Drawing.Point(2, 31)
        Me.XtraScrollableControl3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.XtraScrollableControl3.Name = "XtraScrollableControl3"
        Me.XtraScrollableControl3.Size = New System.Drawing.Size(778, 331)
        Me.XtraScrollableControl3.TabIndex = 142
        '
        'RadioGrpMode
        '
        Me.RadioGrpMode.Location = New System.Drawing.Point(29, 384)
        Me.RadioGrpMode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioGrpMode.Name = "RadioGrpMode"
        Me.RadioGrpMode.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.RadioGrpMode.Properties.Appearance.Options.UseBackColor = True
        Me.RadioGrpMode.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RadioGrpMode.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Principal Applicant To Sign"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Either One To Sign"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Both To Sign")})
        Me.RadioGrpMode.Size = New System.Drawing.Size(711, 31)
        Me.RadioGrpMode.TabIndex = 1107
        '
        'lblAuthorizationSign
        '
        Me.lblAuthorizationSign.AutoSize = True
        Me.lblAuthorizationSign.BackColor = System.Drawing.Color.Transparent
        Me.lblAuthorizationSign.Location = New System.Drawing.Point(26, 363)
        Me.lblAuthorizationSign.Name = "lblAuthorizationSign"
        Me.lblAuthorizationSign.Size = New System.Drawing.Size(121, 16)
        Me.lblAuthorizationSign.TabIndex = 1106
        Me.lblAuthorizationSign.Text = "lblAuthorizationSign"
        '
        'ChkEInvoice
        '
        Me.ChkEInvoice.Location = New System.Drawing.Point(565, 325)
        Me.ChkEInvoice.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ChkEInvoice.Name = "ChkEInvoice"
        Me.ChkEInvoice.Properties.Caption = ""
        Me.ChkEInvoice.Size = New System.Drawing.Size(175, 23)
        Me.ChkEInvoice.TabIndex = 1104
        '
        'LblEInvoice
        '
        Me.LblEInvoice.AutoSize = True
        Me.LblEInvoice.BackColor = System.Drawing.Color.Transparent
        Me.LblEInvoice.Location = New System.Drawing.Point(399, 327)
        Me.LblEInvoice.Name = "LblEInvoice"
        Me.LblEInvoice.Size = New System.Drawing.Size(71, 16)
        Me.LblEInvoice.TabIndex = 1105
        Me.LblEInvoice.Text = "LblEInvoice"
        '
        'LblIdentity
        '
        Me.LblIdentity.Location = New System.Drawing.Point(29, 327)
        Me.LblIdentity.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblIdentity.Name = "LblIdentity"
        Me.LblIdentity.Size = New System.Drawing.Size(58, 16)
        Me.LblIdentity.TabIndex = 1103
        Me.LblIdentity.Text = "LblIdentity"
        '
        'CmbIdentity
        '
        Me.CmbIdentity.Location = New System.Drawing.Point(192, 324)
        Me.CmbIdentity.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbIdentity.Name = "CmbIdentity"
        Me.CmbIdentity.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbIdentity.Properties.Appearance.Options.UseBackColor = True
        Me.CmbIdentity.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbIdentity.Properties.DropDownRows = 8
        Me.CmbIdentity.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbIdentity.Properties.HotTrackItems = False
        Me.CmbIdentity.Properties.NullText = ""
        Me.CmbIdentity.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbIdentity.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbIdentity.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbIdentity.Size = New System.Drawing.Size(175, 24)
        Me.CmbIdentity.TabIndex = 1102
        '
        'LblTaxType
        '
        Me.LblTaxType.Location = New System.Drawing.Point(402, 302)
        Me.LblTaxType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblTaxType.Name = "LblTaxType"
        Me.LblTaxType.Size = New System.Drawing.Size(65, 16)
        Me.LblTaxType.TabIndex = 1101
        Me.LblTaxType.Text = "LblTaxType"
        '
        'LblClassification
        '
        Me.LblClassification.Location = New System.Drawing.Point(402, 277)
        Me.LblClassification.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblClassification.Name = "LblClassification"
        Me.LblClassification.Size = New System.Drawing.Size(90, 16)
        Me.LblClassification.TabIndex = 1100
        Me.LblClassification.Text = "LblClassification"
        '
        'LblMSIC
        '
        Me.LblMSIC.Location = New System.Drawing.Point(402, 251)
        Me.LblMSIC.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblMSIC.Name = "LblMSIC"
        Me.LblMSIC.Size = New System.Drawing.Size(46, 16)
        Me.LblMSIC.TabIndex = 1099
        Me.LblMSIC.Text = "LblMSIC"
        '
        'LblSSTNo
        '
        Me.LblSSTNo.Location = New System.Drawing.Point(29, 302)
        Me.LblSSTNo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblSSTNo.Name = "LblSSTNo"
        Me.LblSSTNo.Size = New System.Drawing.Size(55, 16)
        Me.LblSSTNo.TabIndex = 1098
        Me.LblSSTNo.Text = "LblSSTNo"
        '
        'LblTINNo
        '
        Me.LblTINNo.Location = New System.Drawing.Point(29, 251)
        Me.LblTINNo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblTINNo.Name = "LblTINNo"
        Me.LblTINNo.Size = New System.Drawing.Size(51, 16)
        Me.LblTINNo.TabIndex = 1096
        Me.LblTINNo.Text = "LblTINNo"
        '
        'LblRegNo
        '
        Me.LblRegNo.Location = New System.Drawing.Point(29, 277)
        Me.LblRegNo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblRegNo.Name = "LblRegNo"
        Me.LblRegNo.Size = New System.Drawing.Size(53, 16)
        Me.LblRegNo.TabIndex = 1097
        Me.LblRegNo.Text = "LblRegNo"
        '
        'CmbTaxType
        '
        Me.CmbTaxType.Location = New System.Drawing.Point(565, 299)
        Me.CmbTaxType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbTaxType.Name = "CmbTaxType"
        Me.CmbTaxType.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbTaxType.Properties.Appearance.Options.UseBackColor = True
        Me.CmbTaxType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbTaxType.Properties.DropDownRows = 8
        Me.CmbTaxType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbTaxType.Properties.HotTrackItems = False
        Me.CmbTaxType.Properties.NullText = ""
        Me.CmbTaxType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbTaxType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbTaxType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbTaxType.Size = New System.Drawing.Size(175, 24)
        Me.CmbTaxType.TabIndex = 1094
        '
        'CmbClassification
        '
        Me.CmbClassification.Location = New System.Drawing.Point(565, 274)
        Me.CmbClassification.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbClassification.Name = "CmbClassification"
        Me.CmbClassification.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbClassification.Properties.Appearance.Options.UseBackColor = True
        Me.CmbClassification.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbClassification.Properties.DropDownRows = 8
        Me.CmbClassification.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbClassification.Properties.HotTrackItems = False
        Me.CmbClassification.Properties.NullText = ""
        Me.CmbClassification.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbClassification.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbClassification.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbClassification.Size = New System.Drawing.Size(175, 24)
        Me.CmbClassification.TabIndex = 1093
        '
        'txtSSTNo
        '
        Me.txtSSTNo.Location = New System.Drawing.Point(192, 299)
        Me.txtSSTNo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtSSTNo.Name = "txtSSTNo"
        Me.txtSSTNo.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtSSTNo.Properties.Appearance.Options.UseBackColor = True
        Me.txtSSTNo.Size = New System.Drawing.Size(175, 24)
        Me.txtSSTNo.TabIndex = 1092
        '
        'txtRegNo
        '
        Me.txtRegNo.Location = New System.Drawing.Point(192, 274)
        Me.txtRegNo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtRegNo.Name = "txtRegNo"
        Me.txtRegNo.Properties.Appearance.BackColor = System.Drawing.Color.White
    End Sub

End Class
