Partial Class FormStockWizard
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart20()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule8 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule9 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule10 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpUTFP1.SetValidationRule(Me.cmbUTFCommission, ConditionValidationRule1)
        '
        'lblUTFPerfFeeRate
        '
        Me.lblUTFPerfFeeRate.Location = New System.Drawing.Point(108, 505)
        Me.lblUTFPerfFeeRate.Margin = New System.Windows.Forms.Padding(4)
        Me.lblUTFPerfFeeRate.Name = "lblUTFPerfFeeRate"
        Me.lblUTFPerfFeeRate.Size = New System.Drawing.Size(106, 16)
        Me.lblUTFPerfFeeRate.TabIndex = 73
        Me.lblUTFPerfFeeRate.Text = "lblUTFPerfFeeRate"
        '
        'lblUTFMngFeeRate
        '
        Me.lblUTFMngFeeRate.Location = New System.Drawing.Point(108, 473)
        Me.lblUTFMngFeeRate.Margin = New System.Windows.Forms.Padding(4)
        Me.lblUTFMngFeeRate.Name = "lblUTFMngFeeRate"
        Me.lblUTFMngFeeRate.Size = New System.Drawing.Size(107, 16)
        Me.lblUTFMngFeeRate.TabIndex = 72
        Me.lblUTFMngFeeRate.Text = "lblUTFMngFeeRate"
        '
        'lblUTFFeedComm
        '
        Me.lblUTFFeedComm.Location = New System.Drawing.Point(108, 409)
        Me.lblUTFFeedComm.Margin = New System.Windows.Forms.Padding(4)
        Me.lblUTFFeedComm.Name = "lblUTFFeedComm"
        Me.lblUTFFeedComm.Size = New System.Drawing.Size(101, 16)
        Me.lblUTFFeedComm.TabIndex = 25
        Me.lblUTFFeedComm.Text = "lblUTFFeedComm"
        '
        'txtUTFFeedComm
        '
        Me.txtUTFFeedComm.Location = New System.Drawing.Point(276, 405)
        Me.txtUTFFeedComm.Margin = New System.Windows.Forms.Padding(4)
        Me.txtUTFFeedComm.Name = "txtUTFFeedComm"
        Me.txtUTFFeedComm.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtUTFFeedComm.Properties.Appearance.Options.UseBackColor = True
        Me.txtUTFFeedComm.Size = New System.Drawing.Size(175, 22)
        Me.txtUTFFeedComm.TabIndex = 15
        '
        'dvpUTFP1
        '
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpUTFP1.SetValidationRule(Me.txtUTFFeedComm, ConditionValidationRule2)
        '
        'lblUTFManager
        '
        Me.lblUTFManager.Location = New System.Drawing.Point(108, 313)
        Me.lblUTFManager.Margin = New System.Windows.Forms.Padding(4)
        Me.lblUTFManager.Name = "lblUTFManager"
        Me.lblUTFManager.Size = New System.Drawing.Size(86, 16)
        Me.lblUTFManager.TabIndex = 19
        Me.lblUTFManager.Text = "lblUTFManager"
        '
        'lblUTFTenure
        '
        Me.lblUTFTenure.Location = New System.Drawing.Point(108, 281)
        Me.lblUTFTenure.Margin = New System.Windows.Forms.Padding(4)
        Me.lblUTFTenure.Name = "lblUTFTenure"
        Me.lblUTFTenure.Size = New System.Drawing.Size(77, 16)
        Me.lblUTFTenure.TabIndex = 17
        Me.lblUTFTenure.Text = "lblUTFTenure"
        '
        'lblUTFUniverse
        '
        Me.lblUTFUniverse.Location = New System.Drawing.Point(108, 249)
        Me.lblUTFUniverse.Margin = New System.Windows.Forms.Padding(4)
        Me.lblUTFUniverse.Name = "lblUTFUniverse"
        Me.lblUTFUniverse.Size = New System.Drawing.Size(85, 16)
        Me.lblUTFUniverse.TabIndex = 15
        Me.lblUTFUniverse.Text = "lblUTFUniverse"
        '
        'lblUTFStructure
        '
        Me.lblUTFStructure.Location = New System.Drawing.Point(108, 217)
        Me.lblUTFStructure.Margin = New System.Windows.Forms.Padding(4)
        Me.lblUTFStructure.Name = "lblUTFStructure"
        Me.lblUTFStructure.Size = New System.Drawing.Size(89, 16)
        Me.lblUTFStructure.TabIndex = 13
        Me.lblUTFStructure.Text = "lblUTFStructure"
        '
        'lblUTFType
        '
        Me.lblUTFType.Location = New System.Drawing.Point(108, 185)
        Me.lblUTFType.Margin = New System.Windows.Forms.Padding(4)
        Me.lblUTFType.Name = "lblUTFType"
        Me.lblUTFType.Size = New System.Drawing.Size(64, 16)
        Me.lblUTFType.TabIndex = 11
        Me.lblUTFType.Text = "lblUTFType"
        '
        'lblUTFClass
        '
        Me.lblUTFClass.Location = New System.Drawing.Point(108, 153)
        Me.lblUTFClass.Margin = New System.Windows.Forms.Padding(4)
        Me.lblUTFClass.Name = "lblUTFClass"
        Me.lblUTFClass.Size = New System.Drawing.Size(66, 16)
        Me.lblUTFClass.TabIndex = 9
        Me.lblUTFClass.Text = "lblUTFClass"
        '
        'lblUTFCommission
        '
        Me.lblUTFCommission.Location = New System.Drawing.Point(108, 121)
        Me.lblUTFCommission.Margin = New System.Windows.Forms.Padding(4)
        Me.lblUTFCommission.Name = "lblUTFCommission"
        Me.lblUTFCommission.Size = New System.Drawing.Size(105, 16)
        Me.lblUTFCommission.TabIndex = 7
        Me.lblUTFCommission.Text = "lblUTFCommission"
        '
        'lblUTFCPCode
        '
        Me.lblUTFCPCode.Location = New System.Drawing.Point(108, 89)
        Me.lblUTFCPCode.Margin = New System.Windows.Forms.Padding(4)
        Me.lblUTFCPCode.Name = "lblUTFCPCode"
        Me.lblUTFCPCode.Size = New System.Drawing.Size(80, 16)
        Me.lblUTFCPCode.TabIndex = 5
        Me.lblUTFCPCode.Text = "lblUTFCPCode"
        '
        'cmbUTFMngFeeRate
        '
        Me.cmbUTFMngFeeRate.Location = New System.Drawing.Point(276, 469)
        Me.cmbUTFMngFeeRate.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbUTFMngFeeRate.Name = "cmbUTFMngFeeRate"
        Me.cmbUTFMngFeeRate.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbUTFMngFeeRate.Properties.Appearance.Options.UseBackColor = True
        Me.cmbUTFMngFeeRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbUTFMngFeeRate.Size = New System.Drawing.Size(175, 22)
        Me.cmbUTFMngFeeRate.TabIndex = 17
        '
        'cmbUTFPerfFeeRate
        '
        Me.cmbUTFPerfFeeRate.Location = New System.Drawing.Point(276, 501)
        Me.cmbUTFPerfFeeRate.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbUTFPerfFeeRate.Name = "cmbUTFPerfFeeRate"
        Me.cmbUTFPerfFeeRate.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbUTFPerfFeeRate.Properties.Appearance.Options.UseBackColor = True
        Me.cmbUTFPerfFeeRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbUTFPerfFeeRate.Size = New System.Drawing.Size(175, 22)
        Me.cmbUTFPerfFeeRate.TabIndex = 18
        '
        'cmbUTFHurdleRate
        '
        Me.cmbUTFHurdleRate.Location = New System.Drawing.Point(659, 85)
        Me.cmbUTFHurdleRate.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbUTFHurdleRate.Name = "cmbUTFHurdleRate"
        Me.cmbUTFHurdleRate.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbUTFHurdleRate.Properties.Appearance.Options.UseBackColor = True
        Me.cmbUTFHurdleRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbUTFHurdleRate.Size = New System.Drawing.Size(175, 22)
        Me.cmbUTFHurdleRate.TabIndex = 19
        '
        'cmbUTFUniverse
        '
        Me.cmbUTFUniverse.Location = New System.Drawing.Point(276, 245)
        Me.cmbUTFUniverse.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbUTFUniverse.Name = "cmbUTFUniverse"
        Me.cmbUTFUniverse.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbUTFUniverse.Properties.Appearance.Options.UseBackColor = True
        Me.cmbUTFUniverse.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbUTFUniverse.Size = New System.Drawing.Size(175, 22)
        Me.cmbUTFUniverse.TabIndex = 88
        '
        'dvpUTFP1
        '
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpUTFP1.SetValidationRule(Me.cmbUTFUniverse, ConditionValidationRule3)
        '
        'txtUTFFeedManager
        '
        Me.txtUTFFeedManager.Location = New System.Drawing.Point(276, 373)
        Me.txtUTFFeedManager.Margin = New System.Windows.Forms.Padding(4)
        Me.txtUTFFeedManager.Name = "txtUTFFeedManager"
        Me.txtUTFFeedManager.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtUTFFeedManager.Properties.Appearance.Options.UseBackColor = True
        Me.txtUTFFeedManager.Properties.MaxLength = 20
        Me.txtUTFFeedManager.Size = New System.Drawing.Size(175, 22)
        Me.txtUTFFeedManager.TabIndex = 9
        '
        'txtUTFManager
        '
        Me.txtUTFManager.Location = New System.Drawing.Point(276, 309)
        Me.txtUTFManager.Margin = New System.Windows.Forms.Padding(4)
        Me.txtUTFManager.Name = "txtUTFManager"
        Me.txtUTFManager.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtUTFManager.Properties.Appearance.Options.UseBackColor = True
        Me.txtUTFManager.Properties.MaxLength = 20
        Me.txtUTFManager.Size = New System.Drawing.Size(175, 22)
        Me.txtUTFManager.TabIndex = 10
        '
        'dvpUTFP1
        '
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpUTFP1.SetValidationRule(Me.txtUTFManager, ConditionValidationRule4)
        '
        'txtUTFTrustee
        '
        Me.txtUTFTrustee.Location = New System.Drawing.Point(276, 341)
        Me.txtUTFTrustee.Margin = New System.Windows.Forms.Padding(4)
        Me.txtUTFTrustee.Name = "txtUTFTrustee"
        Me.txtUTFTrustee.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtUTFTrustee.Properties.Appearance.Options.UseBackColor = True
        Me.txtUTFTrustee.Properties.MaxLength = 20
        Me.txtUTFTrustee.Size = New System.Drawing.Size(175, 22)
        Me.txtUTFTrustee.TabIndex = 11
        '
        'dvpUTFP1
        '
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpUTFP1.SetValidationRule(Me.txtUTFTrustee, ConditionValidationRule5)
        '
        'UTFP2
        '
        Me.UTFP2.Controls.Add(Me.gcUTFP2)
        Me.UTFP2.DescriptionText = ""
        Me.UTFP2.Margin = New System.Windows.Forms.Padding(2)
        Me.UTFP2.Name = "UTFP2"
        Me.UTFP2.Size = New System.Drawing.Size(925, 543)
        Me.UTFP2.Text = "UTFP2"
        '
        'gcUTFP2
        '
        Me.gcUTFP2.Controls.Add(Me.cmbUTFInternalFlag)
        Me.gcUTFP2.Controls.Add(Me.lblUTFInternalFlag)
        Me.gcUTFP2.Controls.Add(Me.txtUTFCoolingOffDay)
        Me.gcUTFP2.Controls.Add(Me.txtUTFCrSettLag)
        Me.gcUTFP2.Controls.Add(Me.cmbUTFAnnualExpRatio)
        Me.gcUTFP2.Controls.Add(Me.lblUTFAnnualExpRatio)
        Me.gcUTFP2.Controls.Add(Me.lblUTFCoolingOffDay)
        Me.gcUTFP2.Controls.Add(Me.lblUTFCrSettlementLag)
        Me.gcUTFP2.Controls.Add(Me.cmbUTFPRSSchemeFlag)
        Me.gcUTFP2.Controls.Add(Me.lblUTFPRSSchemeFlag)
        Me.gcUTFP2.Controls.Add(Me.cmbUTFSwitchGrp)
        Me.gcUTFP2.Controls.Add(Me.lblUTFSwitchGrp)
        Me.gcUTFP2.Controls.Add(Me.cmbUTFProcessGrpID)
        Me.gcUTFP2.Controls.Add(Me.lblUTFProcessGrpID)
        Me.gcUTFP2.Controls.Add(Me.cmbUTFUpfrontInCost)
        Me.gcUTFP2.Controls.Add(Me.dtUTFEndofIOP)
        Me.gcUTFP2.Controls.Add(Me.dtUTFIniOfferPeriod)
        Me.gcUTFP2.Controls.Add(Me.dtUTFFinYearEnd)
        Me.gcUTFP2.Controls.Add(Me.dtUTFMaturityDate)
        Me.gcUTFP2.Controls.Add(Me.dtUTFStartDate)
        Me.gcUTFP2.Controls.Add(Me.cmbUTFEPFApproved)
        Me.gcUTFP2.Controls.Add(Me.cmbUTFEPFSchemeFlag)
        Me.gcUTFP2.Controls.Add(Me.cmbUTFMaxSettLagR)
        Me.gcUTFP2.Controls.Add(Me.cmbUTFUpfrontCalMethod)
        Me.gcUTFP2.Controls.Add(Me.txtUTFMaxSettLagR)
        Me.gcUTFP2.Controls.Add(Me.txtUTFSettLagR)
        Me.gcUTFP2.Controls.Add(Me.txtUTFMinRedeemUnit)
        Me.gcUTFP2.Controls.Add(Me.txtUTFMinSwitchUnit)
        Me.gcUTFP2.Controls.Add(Me.lblUTFMinSwitchUnit)
        Me.gcUTFP2.Controls.Add(Me.lblUTFMinRedeemUnit)
        Me.gcUTFP2.Controls.Add(Me.lblUTFReInvWithCost)
        Me.gcUTFP2.Controls.Add(Me.lblUTFUpfrontInCost)
        Me.gcUTFP2.Controls.Add(Me.lblUTFClearBasis)
        Me.gcUTFP2.Controls.Add(Me.lblUTFFXSource)
        Me.gcUTFP2.Controls.Add(Me.lblUTFEndofIOP)
        Me.gcUTFP2.Controls.Add(Me.cmbUTFClearBasis)
        Me.gcUTFP2.Controls.Add(Me.cmbUTFReInvWithCost)
        Me.gcUTFP2.Controls.Add(Me.cmbUTFTrailerFlag)
        Me.gcUTFP2.Controls.Add(Me.cmbUTFRedeemMethod)
        Me.gcUTFP2.Controls.Add(Me.cmbUTFSwitchFlag)
        Me.gcUTFP2.Controls.Add(Me.lblUTFEPFApproved)
        Me.gcUTFP2.Controls.Add(Me.lblUTFIniOfferPeriod)
        Me.gcUTFP2.Controls.Add(Me.lblUTFFinYearEnd)
        Me.gcUTFP2.Controls.Add(Me.lblUTFMaturityDate)
        Me.gcUTFP2.Controls.Add(Me.lblUTFStartDate)
        Me.gcUTFP2.Controls.Add(Me.lblUTFUpfrontCalMethod)
        Me.gcUTFP2.Controls.Add(Me.lblUTFSettLagR)
        Me.gcUTFP2.Controls.Add(Me.lblUTFSwitchFlag)
        Me.gcUTFP2.Controls.Add(Me.lblUTFEPFSchemeFlag)
        Me.gcUTFP2.Controls.Add(Me.lblUTFTrailerFlag)
        Me.gcUTFP2.Controls.Add(Me.lblUTFMaxSettLagR)
        Me.gcUTFP2.Controls.Add(Me.lblUTFRedeemMethod)
        Me.gcUTFP2.Controls.Add(Me.txtUTFFXSource)
        Me.gcUTFP2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcUTFP2.Location = New System.Drawing.Point(0, 0)
        Me.gcUTFP2.Margin = New System.Windows.Forms.Padding(4)
        Me.gcUTFP2.Name = "gcUTFP2"
        Me.gcUTFP2.Size = New System.Drawing.Size(925, 543)
        Me.gcUTFP2.TabIndex = 1
        Me.gcUTFP2.Text = "gcUTFP2"
        '
        'cmbUTFInternalFlag
        '
        Me.cmbUTFInternalFlag.Location = New System.Drawing.Point(659, 463)
        Me.cmbUTFInternalFlag.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbUTFInternalFlag.Name = "cmbUTFInternalFlag"
        Me.cmbUTFInternalFlag.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbUTFInternalFlag.Properties.Appearance.Options.UseBackColor = True
        Me.cmbUTFInternalFlag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbUTFInternalFlag.Size = New System.Drawing.Size(146, 22)
        Me.cmbUTFInternalFlag.TabIndex = 124
        '
        'lblUTFInternalFlag
        '
        Me.lblUTFInternalFlag.Location = New System.Drawing.Point(488, 466)
        Me.lblUTFInternalFlag.Margin = New System.Windows.Forms.Padding(4)
        Me.lblUTFInternalFlag.Name = "lblUTFInternalFlag"
        Me.lblUTFInternalFlag.Size = New System.Drawing.Size(104, 16)
        Me.lblUTFInternalFlag.TabIndex = 127
        Me.lblUTFInternalFlag.Text = "lblUTFInternalFlag"
        '
        'txtUTFCoolingOffDay
        '
        Me.txtUTFCoolingOffDay.Location = New System.Drawing.Point(659, 402)
        Me.txtUTFCoolingOffDay.Margin = New System.Windows.Forms.Padding(4)
        Me.txtUTFCoolingOffDay.Name = "txtUTFCoolingOffDay"
        Me.txtUTFCoolingOffDay.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtUTFCoolingOffDay.Properties.Appearance.Options.UseBackColor = True
        Me.txtUTFCoolingOffDay.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtUTFCoolingOffDay.Properties.MaskSettings.Set("isAutoComplete", False)
        Me.txtUTFCoolingOffDay.Properties.MaskSettings.Set("isOptimistic", False)
        Me.txtUTFCoolingOffDay.Size = New System.Drawing.Size(146, 22)
        Me.txtUTFCoolingOffDay.TabIndex = 125
        '
        'dvpUTFP2
        '
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpUTFP2.SetValidationRule(Me.txtUTFCoolingOffDay, ConditionValidationRule6)
        '
        'txtUTFCrSettLag
        '
        Me.txtUTFCrSettLag.Location = New System.Drawing.Point(243, 193)
        Me.txtUTFCrSettLag.Margin = New System.Windows.Forms.Padding(4)
        Me.txtUTFCrSettLag.Name = "txtUTFCrSettLag"
        Me.txtUTFCrSettLag.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtUTFCrSettLag.Properties.Appearance.Options.UseBackColor = True
        Me.txtUTFCrSettLag.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtUTFCrSettLag.Properties.MaskSettings.Set("isAutoComplete", False)
        Me.txtUTFCrSettLag.Properties.MaskSettings.Set("isOptimistic", False)
        Me.txtUTFCrSettLag.Size = New System.Drawing.Size(152, 22)
        Me.txtUTFCrSettLag.TabIndex = 124
        '
        'dvpUTFP2
        '
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.dvpUTFP2.SetValidationRule(Me.txtUTFCrSettLag, ConditionValidationRule7)
        '
        'cmbUTFAnnualExpRatio
        '
        Me.cmbUTFAnnualExpRatio.Location = New System.Drawing.Point(659, 433)
        Me.cmbUTFAnnualExpRatio.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbUTFAnnualExpRatio.Name = "cmbUTFAnnualExpRatio"
        Me.cmbUTFAnnualExpRatio.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbUTFAnnualExpRatio.Properties.Appearance.Options.UseBackColor = True
        Me.cmbUTFAnnualExpRatio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbUTFAnnualExpRatio.Size = New System.Drawing.Size(146, 22)
        Me.cmbUTFAnnualExpRatio.TabIndex = 123
        '
        'lblUTFAnnualExpRatio
        '
        Me.lblUTFAnnualExpRatio.Location = New System.Drawing.Point(488, 439)
        Me.lblUTFAnnualExpRatio.Margin = New System.Windows.Forms.Padding(4)
        Me.lblUTFAnnualExpRatio.Name = "lblUTFAnnualExpRatio"
        Me.lblUTFAnnualExpRatio.Size = New System.Drawing.Size(124, 16)
        Me.lblUTFAnnualExpRatio.TabIndex = 122
        Me.lblUTFAnnualExpRatio.Text = "lblUTFAnnualExpRatio"
        '
        'lblUTFCoolingOffDay
        '
        Me.lblUTFCoolingOffDay.Location = New System.Drawing.Point(488, 404)
        Me.lblUTFCoolingOffDay.Margin = New System.Windows.Forms.Padding(4)
        Me.lblUTFCoolingOffDay.Name = "lblUTFCoolingOffDay"
        Me.lblUTFCoolingOffDay.Size = New System.Drawing.Size(116, 16)
        Me.lblUTFCoolingOffDay.TabIndex = 121
        Me.lblUTFCoolingOffDay.Text = "lblUTFCoolingOffDay"
        '
        'lblUTFCrSettlementLag
        '
        Me.lblUTFCrSettlementLag.Location = New System.Drawing.Point(52, 196)
        Me.lblUTFCrSettlementLag.Margin = New System.Windows.Forms.Padding(4)
        Me.lblUTFCrSettlementLag.Name = "lblUTFCrSettlementLag"
        Me.lblUTFCrSettlementLag.Size = New System.Drawing.Size(131, 16)
        Me.lblUTFCrSettlementLag.TabIndex = 75
        Me.lblUTFCrSettlementLag.Text = "lblUTFCrSettlementLag"
        '
        'cmbUTFPRSSchemeFlag
        '
        Me.cmbUTFPRSSchemeFlag.Location = New System.Drawing.Point(659, 334)
        Me.cmbUTFPRSSchemeFlag.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbUTFPRSSchemeFlag.Name = "cmbUTFPRSSchemeFlag"
        Me.cmbUTFPRSSchemeFlag.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbUTFPRSSchemeFlag.Properties.Appearance.Options.UseBackColor = True
        Me.cmbUTFPRSSchemeFlag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbUTFPRSSchemeFlag.Size = New System.Drawing.Size(146, 22)
        Me.cmbUTFPRSSchemeFlag.TabIndex = 120
        '
        'lblUTFPRSSchemeFlag
        '
        Me.lblUTFPRSSchemeFlag.Location = New System.Drawing.Point(488, 337)
        Me.lblUTFPRSSchemeFlag.Margin = New System.Windows.Forms.Padding(4)
        Me.lblUTFPRSSchemeFlag.Name = "lblUTFPRSSchemeFlag"
        Me.lblUTFPRSSchemeFlag.Size = New System.Drawing.Size(129, 16)
        Me.lblUTFPRSSchemeFlag.TabIndex = 119
        Me.lblUTFPRSSchemeFlag.Text = "lblUTFPRSSchemeFlag"
        '
        'cmbUTFSwitchGrp
        '
        Me.cmbUTFSwitchGrp.Location = New System.Drawing.Point(243, 297)
        Me.cmbUTFSwitchGrp.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbUTFSwitchGrp.Name = "cmbUTFSwitchGrp"
        Me.cmbUTFSwitchGrp.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbUTFSwitchGrp.Properties.Appearance.Options.UseBackColor = True
        Me.cmbUTFSwitchGrp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)})
        Me.cmbUTFSwitchGrp.Properties.DropDownRows = 8
        Me.cmbUTFSwitchGrp.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbUTFSwitchGrp.Properties.HotTrackItems = False
        Me.cmbUTFSwitchGrp.Properties.NullText = ""
        Me.cmbUTFSwitchGrp.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbUTFSwitchGrp.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbUTFSwitchGrp.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbUTFSwitchGrp.Size = New System.Drawing.Size(152, 22)
        Me.cmbUTFSwitchGrp.TabIndex = 15
        '
        'lblUTFSwitchGrp
        '
        Me.lblUTFSwitchGrp.Location = New System.Drawing.Point(52, 300)
        Me.lblUTFSwitchGrp.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.lblUTFSwitchGrp.Name = "lblUTFSwitchGrp"
        Me.lblUTFSwitchGrp.Size = New System.Drawing.Size(94, 16)
        Me.lblUTFSwitchGrp.TabIndex = 118
        Me.lblUTFSwitchGrp.Text = "lblUTFSwitchGrp"
        '
        'cmbUTFProcessGrpID
        '
        Me.cmbUTFProcessGrpID.Location = New System.Drawing.Point(659, 297)
        Me.cmbUTFProcessGrpID.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbUTFProcessGrpID.Name = "cmbUTFProcessGrpID"
        Me.cmbUTFProcessGrpID.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbUTFProcessGrpID.Properties.Appearance.Options.UseBackColor = True
        Me.cmbUTFProcessGrpID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)})
        Me.cmbUTFProcessGrpID.Properties.DropDownRows = 8
        Me.cmbUTFProcessGrpID.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbUTFProcessGrpID.Properties.HotTrackItems = False
        Me.cmbUTFProcessGrpID.Properties.NullText = ""
        Me.cmbUTFProcessGrpID.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbUTFProcessGrpID.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbUTFProcessGrpID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbUTFProcessGrpID.Size = New System.Drawing.Size(146, 22)
        Me.cmbUTFProcessGrpID.TabIndex = 28
        '
        'lblUTFProcessGrpID
        '
        Me.lblUTFProcessGrpID.Location = New System.Drawing.Point(488, 303)
        Me.lblUTFProcessGrpID.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.lblUTFProcessGrpID.Name = "lblUTFProcessGrpID"
        Me.lblUTFProcessGrpID.Size = New System.Drawing.Size(112, 16)
        Me.lblUTFProcessGrpID.TabIndex = 116
        Me.lblUTFProcessGrpID.Text = "lblUTFProcessGrpID"
        '
        'cmbUTFUpfrontInCost
        '
        Me.cmbUTFUpfrontInCost.Location = New System.Drawing.Point(659, 159)
        Me.cmbUTFUpfrontInCost.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbUTFUpfrontInCost.Name = "cmbUTFUpfrontInCost"
        Me.cmbUTFUpfrontInCost.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbUTFUpfrontInCost.Properties.Appearance.Options.UseBackColor = True
        Me.cmbUTFUpfrontInCost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbUTFUpfrontInCost.Size = New System.Drawing.Size(146, 22)
        Me.cmbUTFUpfrontInCost.TabIndex = 24
        '
        'dtUTFEndofIOP
        '
        Me.dtUTFEndofIOP.EditValue = Nothing
        Me.dtUTFEndofIOP.Location = New System.Drawing.Point(659, 87)
        Me.dtUTFEndofIOP.Margin = New System.Windows.Forms.Padding(4)
        Me.dtUTFEndofIOP.Name = "dtUTFEndofIOP"
        Me.dtUTFEndofIOP.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtUTFEndofIOP.Properties.Appearance.Options.UseBackColor = True
        Me.dtUTFEndofIOP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtUTFEndofIOP.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtUTFEndofIOP.Size = New System.Drawing.Size(146, 22)
        Me.dtUTFEndofIOP.TabIndex = 22
        '
        'dtUTFIniOfferPeriod
        '
        Me.dtUTFIniOfferPeriod.EditValue = Nothing
        Me.dtUTFIniOfferPeriod.Location = New System.Drawing.Point(659, 52)
        Me.dtUTFIniOfferPeriod.Margin = New System.Windows.Forms.Padding(4)
        Me.dtUTFIniOfferPeriod.Name = "dtUTFIniOfferPeriod"
        Me.dtUTFIniOfferPeriod.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtUTFIniOfferPeriod.Properties.Appearance.Options.UseBackColor = True
        Me.dtUTFIniOfferPeriod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtUTFIniOfferPeriod.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtUTFIniOfferPeriod.Size = New System.Drawing.Size(146, 22)
        Me.dtUTFIniOfferPeriod.TabIndex = 21
        '
        'dtUTFFinYearEnd
        '
        Me.dtUTFFinYearEnd.EditValue = Nothing
        Me.dtUTFFinYearEnd.Location = New System.Drawing.Point(243, 473)
        Me.dtUTFFinYearEnd.Margin = New System.Windows.Forms.Padding(4)
        Me.dtUTFFinYearEnd.Name = "dtUTFFinYearEnd"
        Me.dtUTFFinYearEnd.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtUTFFinYearEnd.Properties.Appearance.Options.UseBackColor = True
        Me.dtUTFFinYearEnd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtUTFFinYearEnd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtUTFFinYearEnd.Size = New System.Drawing.Size(152, 22)
        Me.dtUTFFinYearEnd.TabIndex = 20
        '
        'dtUTFMaturityDate
        '
        Me.dtUTFMaturityDate.EditValue = Nothing
        Me.dtUTFMaturityDate.Location = New System.Drawing.Point(243, 437)
        Me.dtUTFMaturityDate.Margin = New System.Windows.Forms.Padding(4)
        Me.dtUTFMaturityDate.Name = "dtUTFMaturityDate"
        Me.dtUTFMaturityDate.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtUTFMaturityDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtUTFMaturityDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtUTFMaturityDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtUTFMaturityDate.Size = New System.Drawing.Size(152, 22)
        Me.dtUTFMaturityDate.TabIndex = 19
        '
        'dtUTFStartDate
        '
        Me.dtUTFStartDate.EditValue = Nothing
        Me.dtUTFStartDate.Location = New System.Drawing.Point(243, 401)
        Me.dtUTFStartDate.Margin = New System.Windows.Forms.Padding(4)
        Me.dtUTFStartDate.Name = "dtUTFStartDate"
        Me.dtUTFStartDate.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtUTFStartDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtUTFStartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtUTFStartDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtUTFStartDate.Size = New System.Drawing.Size(152, 22)
        Me.dtUTFStartDate.TabIndex = 18
        '
        'cmbUTFEPFApproved
        '
        Me.cmbUTFEPFApproved.Location = New System.Drawing.Point(243, 229)
        Me.cmbUTFEPFApproved.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbUTFEPFApproved.Name = "cmbUTFEPFApproved"
        Me.cmbUTFEPFApproved.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbUTFEPFApproved.Properties.Appearance.Options.UseBackColor = True
        Me.cmbUTFEPFApproved.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbUTFEPFApproved.Size = New System.Drawing.Size(152, 22)
        Me.cmbUTFEPFApproved.TabIndex = 107
        '
        'cmbUTFEPFSchemeFlag
        '
        Me.cmbUTFEPFSchemeFlag.Location = New System.Drawing.Point(659, 369)
        Me.cmbUTFEPFSchemeFlag.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbUTFEPFSchemeFlag.Name = "cmbUTFEPFSchemeFlag"
        Me.cmbUTFEPFSchemeFlag.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbUTFEPFSchemeFlag.Properties.Appearance.Options.UseBackColor = True
        Me.cmbUTFEPFSchemeFlag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbUTFEPFSchemeFlag.Size = New System.Drawing.Size(146, 22)
        Me.cmbUTFEPFSchemeFlag.TabIndex = 106
        '
        'cmbUTFMaxSettLagR
        '
        Me.cmbUTFMaxSettLagR.Location = New System.Drawing.Point(243, 159)
        Me.cmbUTFMaxSettLagR.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbUTFMaxSettLagR.Name = "cmbUTFMaxSettLagR"
        Me.cmbUTFMaxSettLagR.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbUTFMaxSettLagR.Properties.Appearance.Options.UseBackColor = True
        Me.cmbUTFMaxSettLagR.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbUTFMaxSettLagR.Properties.DropDownRows = 8
        Me.cmbUTFMaxSettLagR.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbUTFMaxSettLagR.Properties.HotTrackItems = False
        Me.cmbUTFMaxSettLagR.Properties.NullText = ""
        Me.cmbUTFMaxSettLagR.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbUTFMaxSettLagR.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbUTFMaxSettLagR.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbUTFMaxSettLagR.Size = New System.Drawing.Size(59, 22)
        Me.cmbUTFMaxSettLagR.TabIndex = 104
        '
        'cmbUTFUpfrontCalMethod
        '
        Me.cmbUTFUpfrontCalMethod.Location = New System.Drawing.Point(243, 52)
        Me.cmbUTFUpfrontCalMethod.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbUTFUpfrontCalMethod.Name = "cmbUTFUpfrontCalMethod"
        Me.cmbUTFUpfrontCalMethod.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbUTFUpfrontCalMethod.Properties.Appearance.Options.UseBackColor = True
        Me.cmbUTFUpfrontCalMethod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbUTFUpfrontCalMethod.Size = New System.Drawing.Size(152, 22)
        Me.cmbUTFUpfrontCalMethod.TabIndex = 103
        '
        'txtUTFMaxSettLagR
        '
        Me.txtUTFMaxSettLagR.Location = New System.Drawing.Point(308, 159)
        Me.txtUTFMaxSettLagR.Margin = New System.Windows.Forms.Padding(4)
        Me.txtUTFMaxSettLagR.Name = "txtUTFMaxSettLagR"
        Me.txtUTFMaxSettLagR.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtUTFMaxSettLagR.Properties.Appearance.Options.UseBackColor = True
        Me.txtUTFMaxSettLagR.Size = New System.Drawing.Size(86, 22)
        Me.txtUTFMaxSettLagR.TabIndex = 101
        '
        'txtUTFSettLagR
        '
        Me.txtUTFSettLagR.Location = New System.Drawing.Point(243, 123)
        Me.txtUTFSettLagR.Margin = New System.Windows.Forms.Padding(4)
        Me.txtUTFSettLagR.Name = "txtUTFSettLagR"
        Me.txtUTFSettLagR.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtUTFSettLagR.Properties.Appearance.Options.UseBackColor = True
        Me.txtUTFSettLagR.Size = New System.Drawing.Size(152, 22)
        Me.txtUTFSettLagR.TabIndex = 100
        '
        'dvpUTFP2
        '
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        Me.dvpUTFP2.SetValidationRule(Me.txtUTFSettLagR, ConditionValidationRule8)
        '
        'txtUTFMinRedeemUnit
        '
        Me.txtUTFMinRedeemUnit.Location = New System.Drawing.Point(659, 229)
        Me.txtUTFMinRedeemUnit.Margin = New System.Windows.Forms.Padding(4)
        Me.txtUTFMinRedeemUnit.Name = "txtUTFMinRedeemUnit"
        Me.txtUTFMinRedeemUnit.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtUTFMinRedeemUnit.Properties.Appearance.Options.UseBackColor = True
        Me.txtUTFMinRedeemUnit.Size = New System.Drawing.Size(146, 22)
        Me.txtUTFMinRedeemUnit.TabIndex = 26
        '
        'dvpUTFP2
        '
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = "This value is not valid"
        Me.dvpUTFP2.SetValidationRule(Me.txtUTFMinRedeemUnit, ConditionValidationRule9)
        '
        'txtUTFMinSwitchUnit
        '
        Me.txtUTFMinSwitchUnit.Location = New System.Drawing.Point(659, 265)
        Me.txtUTFMinSwitchUnit.Margin = New System.Windows.Forms.Padding(4)
        Me.txtUTFMinSwitchUnit.Name = "txtUTFMinSwitchUnit"
        Me.txtUTFMinSwitchUnit.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtUTFMinSwitchUnit.Properties.Appearance.Options.UseBackColor = True
        Me.txtUTFMinSwitchUnit.Size = New System.Drawing.Size(146, 22)
        Me.txtUTFMinSwitchUnit.TabIndex = 27
        '
        'dvpUTFP2
        '
        ConditionValidationRule10.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule10.ErrorText = "This value is not valid"
        Me.dvpUTFP2.SetValidationRule(Me.txtUTFMinSwitchUnit, ConditionValidationRule10)
        '
        'lblUTFMinSwitchUnit
        '
        Me.lblUTFMinSwitchUnit.Location = New System.Drawing.Point(488, 268)
        Me.lblUTFMinSwitchUnit.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.lblUTFMinSwitchUnit.Name = "lblUTFMinSwitchUnit"
        Me.lblUTFMinSwitchUnit.Size = New System.Drawing.Size(116, 16)
        Me.lblUTFMinSwitchUnit.TabIndex = 91
        Me.lblUTFMinSwitchUnit.Text = "lblUTFMinSwitchUnit"
        '
        'lblUTFMinRedeemUnit
        '
        Me.lblUTFMinRedeemUnit.Location = New System.Drawing.Point(488, 231)
        Me.lblUTFMinRedeemUnit.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.lblUTFMinRedeemUnit.Name = "lblUTFMinRedeemUnit"
        Me.lblUTFMinRedeemUnit.Size = New System.Drawing.Size(125, 16)
        Me.lblUTFMinRedeemUnit.TabIndex = 90
        Me.lblUTFMinRedeemUnit.Text = "lblUTFMinRedeemUnit"
        '
        'lblUTFReInvWithCost
        '
        Me.lblUTFReInvWithCost.Location = New System.Drawing.Point(488, 196)
        Me.lblUTFReInvWithCost.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.lblUTFReInvWithCost.Name = "lblUTFReInvWithCost"
        Me.lblUTFReInvWithCost.Size = New System.Drawing.Size(119, 16)
        Me.lblUTFReInvWithCost.TabIndex = 89
        Me.lblUTFReInvWithCost.Text = "lblUTFReInvWithCost"
        '
        'lblUTFUpfrontInCost
        '
        Me.lblUTFUpfrontInCost.Location = New System.Drawing.Point(488, 160)
    End Sub
End Class
