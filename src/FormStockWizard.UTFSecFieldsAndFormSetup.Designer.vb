Partial Class FormStockWizard
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart22()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormStockWizard))
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule8 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule9 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule10 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.cmbUTFStockCurr.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbUTFStockCurr.Properties.HotTrackItems = False
        Me.cmbUTFStockCurr.Properties.NullText = ""
        Me.cmbUTFStockCurr.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbUTFStockCurr.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbUTFStockCurr.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbUTFStockCurr.Size = New System.Drawing.Size(175, 22)
        Me.cmbUTFStockCurr.TabIndex = 12
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpUTF.SetValidationRule(Me.cmbUTFStockCurr, ConditionValidationRule3)
        '
        'cmbUTFCompAssetClass
        '
        Me.cmbUTFCompAssetClass.Location = New System.Drawing.Point(243, 193)
        Me.cmbUTFCompAssetClass.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbUTFCompAssetClass.Name = "cmbUTFCompAssetClass"
        Me.cmbUTFCompAssetClass.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbUTFCompAssetClass.Properties.Appearance.Options.UseBackColor = True
        Me.cmbUTFCompAssetClass.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Repository)})
        Me.cmbUTFCompAssetClass.Properties.DropDownRows = 8
        Me.cmbUTFCompAssetClass.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbUTFCompAssetClass.Properties.HotTrackItems = False
        Me.cmbUTFCompAssetClass.Properties.NullText = ""
        Me.cmbUTFCompAssetClass.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbUTFCompAssetClass.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbUTFCompAssetClass.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbUTFCompAssetClass.Size = New System.Drawing.Size(175, 22)
        Me.cmbUTFCompAssetClass.TabIndex = 4
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpUTF.SetValidationRule(Me.cmbUTFCompAssetClass, ConditionValidationRule4)
        '
        'txtUTFStockName
        '
        Me.txtUTFStockName.Location = New System.Drawing.Point(243, 90)
        Me.txtUTFStockName.Margin = New System.Windows.Forms.Padding(4)
        Me.txtUTFStockName.Name = "txtUTFStockName"
        Me.txtUTFStockName.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtUTFStockName.Properties.Appearance.Options.UseBackColor = True
        Me.txtUTFStockName.Properties.MaxLength = 200
        Me.txtUTFStockName.Size = New System.Drawing.Size(447, 22)
        Me.txtUTFStockName.TabIndex = 1
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpUTF.SetValidationRule(Me.txtUTFStockName, ConditionValidationRule5)
        '
        'cmbUTFAssetClass
        '
        Me.cmbUTFAssetClass.Location = New System.Drawing.Point(243, 159)
        Me.cmbUTFAssetClass.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbUTFAssetClass.Name = "cmbUTFAssetClass"
        Me.cmbUTFAssetClass.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbUTFAssetClass.Properties.Appearance.Options.UseBackColor = True
        Me.cmbUTFAssetClass.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Repository)})
        Me.cmbUTFAssetClass.Properties.DropDownRows = 8
        Me.cmbUTFAssetClass.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbUTFAssetClass.Properties.HotTrackItems = False
        Me.cmbUTFAssetClass.Properties.NullText = ""
        Me.cmbUTFAssetClass.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbUTFAssetClass.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbUTFAssetClass.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbUTFAssetClass.Size = New System.Drawing.Size(175, 22)
        Me.cmbUTFAssetClass.TabIndex = 3
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpUTF.SetValidationRule(Me.cmbUTFAssetClass, ConditionValidationRule6)
        '
        'lblUTFRebatableFlag
        '
        Me.lblUTFRebatableFlag.Location = New System.Drawing.Point(491, 303)
        Me.lblUTFRebatableFlag.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.lblUTFRebatableFlag.Name = "lblUTFRebatableFlag"
        Me.lblUTFRebatableFlag.Size = New System.Drawing.Size(117, 16)
        Me.lblUTFRebatableFlag.TabIndex = 120
        Me.lblUTFRebatableFlag.Text = "lblUTFRebatableFlag"
        '
        'lblUTFIDSource
        '
        Me.lblUTFIDSource.Location = New System.Drawing.Point(491, 373)
        Me.lblUTFIDSource.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.lblUTFIDSource.Name = "lblUTFIDSource"
        Me.lblUTFIDSource.Size = New System.Drawing.Size(88, 16)
        Me.lblUTFIDSource.TabIndex = 117
        Me.lblUTFIDSource.Text = "lblUTFIDSource"
        '
        'lblUTFRebateFeeRate
        '
        Me.lblUTFRebateFeeRate.Location = New System.Drawing.Point(491, 337)
        Me.lblUTFRebateFeeRate.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.lblUTFRebateFeeRate.Name = "lblUTFRebateFeeRate"
        Me.lblUTFRebateFeeRate.Size = New System.Drawing.Size(123, 16)
        Me.lblUTFRebateFeeRate.TabIndex = 116
        Me.lblUTFRebateFeeRate.Text = "lblUTFRebateFeeRate"
        '
        'cmbUTFInactive
        '
        Me.cmbUTFInactive.Location = New System.Drawing.Point(662, 402)
        Me.cmbUTFInactive.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbUTFInactive.Name = "cmbUTFInactive"
        Me.cmbUTFInactive.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbUTFInactive.Properties.Appearance.Options.UseBackColor = True
        Me.cmbUTFInactive.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbUTFInactive.Size = New System.Drawing.Size(146, 22)
        Me.cmbUTFInactive.TabIndex = 21
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.dvpUTF.SetValidationRule(Me.cmbUTFInactive, ConditionValidationRule7)
        '
        'txtUTFISINCode
        '
        Me.txtUTFISINCode.Location = New System.Drawing.Point(662, 433)
        Me.txtUTFISINCode.Margin = New System.Windows.Forms.Padding(4)
        Me.txtUTFISINCode.Name = "txtUTFISINCode"
        Me.txtUTFISINCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtUTFISINCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtUTFISINCode.Properties.MaxLength = 50
        Me.txtUTFISINCode.Size = New System.Drawing.Size(146, 22)
        Me.txtUTFISINCode.TabIndex = 22
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        Me.dvpUTF.SetValidationRule(Me.txtUTFISINCode, ConditionValidationRule8)
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(491, 233)
        Me.LabelControl10.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(0, 16)
        Me.LabelControl10.TabIndex = 91
        '
        'lblUTFIslamicFlag
        '
        Me.lblUTFIslamicFlag.Location = New System.Drawing.Point(491, 267)
        Me.lblUTFIslamicFlag.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.lblUTFIslamicFlag.Name = "lblUTFIslamicFlag"
        Me.lblUTFIslamicFlag.Size = New System.Drawing.Size(100, 16)
        Me.lblUTFIslamicFlag.TabIndex = 90
        Me.lblUTFIslamicFlag.Text = "lblUTFIslamicFlag"
        '
        'lblUTFListedFlag
        '
        Me.lblUTFListedFlag.Location = New System.Drawing.Point(491, 231)
        Me.lblUTFListedFlag.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.lblUTFListedFlag.Name = "lblUTFListedFlag"
        Me.lblUTFListedFlag.Size = New System.Drawing.Size(93, 16)
        Me.lblUTFListedFlag.TabIndex = 89
        Me.lblUTFListedFlag.Text = "lblUTFListedFlag"
        '
        'lblUTFLowCostMV
        '
        Me.lblUTFLowCostMV.Location = New System.Drawing.Point(489, 196)
        Me.lblUTFLowCostMV.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.lblUTFLowCostMV.Name = "lblUTFLowCostMV"
        Me.lblUTFLowCostMV.Size = New System.Drawing.Size(102, 16)
        Me.lblUTFLowCostMV.TabIndex = 88
        Me.lblUTFLowCostMV.Text = "lblUTFLowCostMV"
        '
        'lblUTFStockCycle
        '
        Me.lblUTFStockCycle.Location = New System.Drawing.Point(491, 161)
        Me.lblUTFStockCycle.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.lblUTFStockCycle.Name = "lblUTFStockCycle"
        Me.lblUTFStockCycle.Size = New System.Drawing.Size(97, 16)
        Me.lblUTFStockCycle.TabIndex = 86
        Me.lblUTFStockCycle.Text = "lblUTFStockCycle"
        '
        'lblUTFAssetClass
        '
        Me.lblUTFAssetClass.Location = New System.Drawing.Point(52, 161)
        Me.lblUTFAssetClass.Margin = New System.Windows.Forms.Padding(4)
        Me.lblUTFAssetClass.Name = "lblUTFAssetClass"
        Me.lblUTFAssetClass.Size = New System.Drawing.Size(97, 16)
        Me.lblUTFAssetClass.TabIndex = 71
        Me.lblUTFAssetClass.Text = "lblUTFAssetClass"
        '
        'lblUTFInactive
        '
        Me.lblUTFInactive.Location = New System.Drawing.Point(491, 405)
        Me.lblUTFInactive.Margin = New System.Windows.Forms.Padding(4)
        Me.lblUTFInactive.Name = "lblUTFInactive"
        Me.lblUTFInactive.Size = New System.Drawing.Size(80, 16)
        Me.lblUTFInactive.TabIndex = 69
        Me.lblUTFInactive.Text = "lblUTFInactive"
        '
        'lblUTFValMethod
        '
        Me.lblUTFValMethod.Location = New System.Drawing.Point(52, 267)
        Me.lblUTFValMethod.Margin = New System.Windows.Forms.Padding(4)
        Me.lblUTFValMethod.Name = "lblUTFValMethod"
        Me.lblUTFValMethod.Size = New System.Drawing.Size(96, 16)
        Me.lblUTFValMethod.TabIndex = 56
        Me.lblUTFValMethod.Text = "lblUTFValMethod"
        '
        'lblUTFCountryID
        '
        Me.lblUTFCountryID.Location = New System.Drawing.Point(52, 521)
        Me.lblUTFCountryID.Margin = New System.Windows.Forms.Padding(4)
        Me.lblUTFCountryID.Name = "lblUTFCountryID"
        Me.lblUTFCountryID.Size = New System.Drawing.Size(92, 16)
        Me.lblUTFCountryID.TabIndex = 55
        Me.lblUTFCountryID.Text = "lblUTFCountryID"
        '
        'lblUTFStockCurr
        '
        Me.lblUTFStockCurr.Location = New System.Drawing.Point(52, 484)
        Me.lblUTFStockCurr.Margin = New System.Windows.Forms.Padding(4)
        Me.lblUTFStockCurr.Name = "lblUTFStockCurr"
        Me.lblUTFStockCurr.Size = New System.Drawing.Size(92, 16)
        Me.lblUTFStockCurr.TabIndex = 53
        Me.lblUTFStockCurr.Text = "lblUTFStockCurr"
        '
        'lblUTFAssetAccType
        '
        Me.lblUTFAssetAccType.Location = New System.Drawing.Point(52, 448)
        Me.lblUTFAssetAccType.Margin = New System.Windows.Forms.Padding(4)
        Me.lblUTFAssetAccType.Name = "lblUTFAssetAccType"
        Me.lblUTFAssetAccType.Size = New System.Drawing.Size(115, 16)
        Me.lblUTFAssetAccType.TabIndex = 51
        Me.lblUTFAssetAccType.Text = "lblUTFAssetAccType"
        '
        'lblUTFIntSector
        '
        Me.lblUTFIntSector.Location = New System.Drawing.Point(52, 412)
        Me.lblUTFIntSector.Margin = New System.Windows.Forms.Padding(4)
        Me.lblUTFIntSector.Name = "lblUTFIntSector"
        Me.lblUTFIntSector.Size = New System.Drawing.Size(88, 16)
        Me.lblUTFIntSector.TabIndex = 45
        Me.lblUTFIntSector.Text = "lblUTFIntSector"
        '
        'lblUTFISINCode
        '
        Me.lblUTFISINCode.Location = New System.Drawing.Point(491, 436)
        Me.lblUTFISINCode.Margin = New System.Windows.Forms.Padding(4)
        Me.lblUTFISINCode.Name = "lblUTFISINCode"
        Me.lblUTFISINCode.Size = New System.Drawing.Size(89, 16)
        Me.lblUTFISINCode.TabIndex = 43
        Me.lblUTFISINCode.Text = "lblUTFISINCode"
        '
        'lblUTFCompAssetClass
        '
        Me.lblUTFCompAssetClass.Location = New System.Drawing.Point(52, 196)
        Me.lblUTFCompAssetClass.Margin = New System.Windows.Forms.Padding(4)
        Me.lblUTFCompAssetClass.Name = "lblUTFCompAssetClass"
        Me.lblUTFCompAssetClass.Size = New System.Drawing.Size(130, 16)
        Me.lblUTFCompAssetClass.TabIndex = 39
        Me.lblUTFCompAssetClass.Text = "lblUTFCompAssetClass"
        '
        'lblUTFIssuedSize
        '
        Me.lblUTFIssuedSize.Location = New System.Drawing.Point(52, 303)
        Me.lblUTFIssuedSize.Margin = New System.Windows.Forms.Padding(4)
        Me.lblUTFIssuedSize.Name = "lblUTFIssuedSize"
        Me.lblUTFIssuedSize.Size = New System.Drawing.Size(97, 16)
        Me.lblUTFIssuedSize.TabIndex = 35
        Me.lblUTFIssuedSize.Text = "lblUTFIssuedSize"
        '
        'lblUTFDescription
        '
        Me.lblUTFDescription.Location = New System.Drawing.Point(52, 129)
        Me.lblUTFDescription.Margin = New System.Windows.Forms.Padding(4)
        Me.lblUTFDescription.Name = "lblUTFDescription"
        Me.lblUTFDescription.Size = New System.Drawing.Size(99, 16)
        Me.lblUTFDescription.TabIndex = 30
        Me.lblUTFDescription.Text = "lblUTFDescription"
        '
        'lblUTFKLSESector
        '
        Me.lblUTFKLSESector.Location = New System.Drawing.Point(52, 375)
        Me.lblUTFKLSESector.Margin = New System.Windows.Forms.Padding(4)
        Me.lblUTFKLSESector.Name = "lblUTFKLSESector"
        Me.lblUTFKLSESector.Size = New System.Drawing.Size(101, 16)
        Me.lblUTFKLSESector.TabIndex = 23
        Me.lblUTFKLSESector.Text = "lblUTFKLSESector"
        '
        'lblUTFStockName
        '
        Me.lblUTFStockName.Location = New System.Drawing.Point(52, 96)
        Me.lblUTFStockName.Margin = New System.Windows.Forms.Padding(4)
        Me.lblUTFStockName.Name = "lblUTFStockName"
        Me.lblUTFStockName.Size = New System.Drawing.Size(100, 16)
        Me.lblUTFStockName.TabIndex = 21
        Me.lblUTFStockName.Text = "lblUTFStockName"
        '
        'lblUTFIssuerCode
        '
        Me.lblUTFIssuerCode.Location = New System.Drawing.Point(52, 340)
        Me.lblUTFIssuerCode.Margin = New System.Windows.Forms.Padding(4)
        Me.lblUTFIssuerCode.Name = "lblUTFIssuerCode"
        Me.lblUTFIssuerCode.Size = New System.Drawing.Size(100, 16)
        Me.lblUTFIssuerCode.TabIndex = 66
        Me.lblUTFIssuerCode.Text = "lblUTFIssuerCode"
        '
        'txtUTFDescription
        '
        Me.txtUTFDescription.Location = New System.Drawing.Point(243, 123)
        Me.txtUTFDescription.Margin = New System.Windows.Forms.Padding(4)
        Me.txtUTFDescription.Name = "txtUTFDescription"
        Me.txtUTFDescription.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtUTFDescription.Properties.Appearance.Options.UseBackColor = True
        Me.txtUTFDescription.Properties.MaxLength = 500
        Me.txtUTFDescription.Size = New System.Drawing.Size(447, 22)
        Me.txtUTFDescription.TabIndex = 2
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = "This value is not valid"
        Me.dvpUTF.SetValidationRule(Me.txtUTFDescription, ConditionValidationRule9)
        '
        'cmbUTFRebateFeeRate
        '
        Me.cmbUTFRebateFeeRate.Location = New System.Drawing.Point(662, 335)
        Me.cmbUTFRebateFeeRate.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbUTFRebateFeeRate.Name = "cmbUTFRebateFeeRate"
        Me.cmbUTFRebateFeeRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbUTFRebateFeeRate.Properties.Appearance.Options.UseBackColor = True
        Me.cmbUTFRebateFeeRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbUTFRebateFeeRate.Size = New System.Drawing.Size(146, 22)
        Me.cmbUTFRebateFeeRate.TabIndex = 19
        ConditionValidationRule10.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule10.ErrorText = "This value is not valid"
        Me.dvpUTF.SetValidationRule(Me.cmbUTFRebateFeeRate, ConditionValidationRule10)
        '
        'cmbUTFLowCostMV
        '
        Me.cmbUTFLowCostMV.Location = New System.Drawing.Point(662, 193)
        Me.cmbUTFLowCostMV.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbUTFLowCostMV.Name = "cmbUTFLowCostMV"
        Me.cmbUTFLowCostMV.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbUTFLowCostMV.Properties.Appearance.Options.UseBackColor = True
        Me.cmbUTFLowCostMV.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbUTFLowCostMV.Size = New System.Drawing.Size(146, 22)
        Me.cmbUTFLowCostMV.TabIndex = 15
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpUTF.SetValidationRule(Me.cmbUTFLowCostMV, ConditionValidationRule1)
        '
        'dvpBndP2
        '
        Me.dvpBndP2.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'dvpMain
        '
        Me.dvpMain.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'dvpBndMain
        '
        Me.dvpBndMain.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'dvpDerMain
        '
        Me.dvpDerMain.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'dvpSecTypeNew
        '
        Me.dvpSecTypeNew.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'dvpEqtP2
        '
        Me.dvpEqtP2.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'dvpCash
        '
        Me.dvpCash.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'dvpEqtMain
        '
        Me.dvpEqtMain.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'dvpDuplicate
        '
        Me.dvpDuplicate.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'dvpProperty
        '
        Me.dvpProperty.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'dvpUTFP1
        '
        Me.dvpUTFP1.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'dvpUTFP2
        '
        Me.dvpUTFP2.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'dvpUTF
        '
        Me.dvpUTF.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'FormStockWizard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(965, 721)
        Me.Controls.Add(Me.Wizard)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("FormStockWizard.IconOptions.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "FormStockWizard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormStockWizard"
        Me.SecurityType.ResumeLayout(False)
        CType(Me.GrpSelection, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpSelection.ResumeLayout(False)
        Me.GrpSelection.PerformLayout()
        CType(Me.RadioGrpMode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpStep1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpStep1.ResumeLayout(False)
        CType(Me.RadioGrpStep1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Wizard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Wizard.ResumeLayout(False)
        Me.CompletionWizardPage1.ResumeLayout(False)
        CType(Me.chkDevEvtWiz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLimitWiz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVetoWiz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRptAttWiz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.EquityMainPage.ResumeLayout(False)
        CType(Me.gcEquityMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcEquityMain.ResumeLayout(False)
        Me.gcEquityMain.PerformLayout()
        CType(Me.CmbEqtCommAssetClass.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbEqtComplianceAssetClass.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbEqtStockCycle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtEqtIssuedSize.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbEqtDecla.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbEqtIDSource.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbEqtLowerCostMV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbEqtRebatableFlag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calEqtRebatableRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbEqtCountryID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbEqtCurCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbEqtAssetClass.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbEqtAccType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbEqtIntSector.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbEqtKLSESector.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbEqtIssuerCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEqtDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEqtStockName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEqtStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbEqtIslamicFlag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbEqtListedTrade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEqtISINCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CashMainPage.ResumeLayout(False)
        CType(Me.gcCashMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcCashMain.ResumeLayout(False)
        Me.gcCashMain.PerformLayout()
        CType(Me.CmbCshCommAssetClass.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCshUpfrontRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCshValMethod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCshComplianceAssetClass.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCshStockCycle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWithHoldingTax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCshDecla.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCshIDSource.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calCshRebatableRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCshRebatableFlag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCshCountryID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCshAssetClass.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCshAccType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCshCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCshCurCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCshType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCshListedTrade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCshBasis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCshFBank.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCshIslamic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCshISINCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCshType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCshCurCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCshCPCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCshDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCshStockName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BondMainPage.ResumeLayout(False)
        CType(Me.gcBondMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcBondMain.ResumeLayout(False)
        Me.gcBondMain.PerformLayout()
        CType(Me.CmbBndCommAssetClass.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLocalStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBndFacilityCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbBndComplianceAssetClass.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtBndIssuedSize.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbBndDeclare.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbBndIDSource.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calBndRebatableRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbBndRebatableFlag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbBndCountryID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbBndAssetClass.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbBndCurCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbBndIntSector.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbBndKLSESector.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbBndAccType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbBndIssuerCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbBndIslamicFlag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbBndListedTrade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBndISINCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBndDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBndStockName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBndStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BondP2.ResumeLayout(False)
        CType(Me.gcBondP2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcBondP2.ResumeLayout(False)
        Me.gcBondP2.PerformLayout()
        CType(Me.CmbBndValMethod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEffectiveMaturity.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEffectiveMaturity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbBndStockCycle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtpBNDIssueDt.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtpBNDIssueDt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbBndTrustee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbBndCustodian.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbBndBondType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbBndSecuredFlag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbBndForeignStock.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbBndSpecVal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbBndExcelBasis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbBndHolidayBasis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtBndCallableDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtBndCallableDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtBndMaturityDateNCD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtBndMaturityDateNCD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtBndNCD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtBndNCD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtBndLCD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtBndLCD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtBndMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtBndMaturityDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBndCustodianAdd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBndNCDAdjustment.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBndCreditScore.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBndLCDAdjustment.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBndCoupon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBndFrequency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.EquityP2.ResumeLayout(False)
        CType(Me.gcEquityP2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcEquityP2.ResumeLayout(False)
        Me.gcEquityP2.PerformLayout()
        CType(Me.cmbEqtValMethod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtEqtLotRoundingOverwrite.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calEqtExePrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEqtCusAddDesc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbEqtStockType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbEqtStockExchange.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbEqtBoard.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtEqtMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtEqtMaturityDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbEqtForeignStock.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtEqtExeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtEqtExeDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbEqtUnitTrust.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEqtParValue.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEqtOC2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEqtOC1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEqtTranCall.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEqtPaidUpCap.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DerMain.ResumeLayout(False)
        CType(Me.gcDer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcDer.ResumeLayout(False)
        Me.gcDer.PerformLayout()
        CType(Me.CmbDerCommAssetClass.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDerValMethod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbDerComplianceAssetClass.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbDerStockCycle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbDerDeclare.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbDerIDSource.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDerIssuerCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbDerExchange.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbDerCountryID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbDerAccType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbDerAssetClass.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calDerRebatableRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbDerRebatableFlag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbDerType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbDerCurCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbDerCPCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDerISINCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbDerIslamicFlag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbDerListedFlag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DerP2.ResumeLayout(False)
        CType(Me.gcDerP2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcDerP2.ResumeLayout(False)
        Me.gcDerP2.PerformLayout()
        CType(Me.CalcMultiplier.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkAutoGenStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDerDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDerStockName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDerStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TABType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TABType.ResumeLayout(False)
        Me.TPDCF.ResumeLayout(False)
        CType(Me.gcCurrFwd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcCurrFwd.ResumeLayout(False)
        CType(Me.CmbDerCFFloatCurr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbDerCFFixCurr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TPDFA.ResumeLayout(False)
        CType(Me.GrpDF, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpDF.ResumeLayout(False)
        Me.GrpDF.PerformLayout()
        CType(Me.cmbDerMultipleContract.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDerFAMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDerFAMaturityDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcDerMaxContractLimit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calDerSMDPaid.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcDerFAStrikePrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calDerBMDPaid.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calDerClearingFee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calDerSpreadDeposit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TPDOP.ResumeLayout(False)
        CType(Me.GrpOption, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpOption.ResumeLayout(False)
        Me.GrpOption.PerformLayout()
        CType(Me.dtpDerOPMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDerOPMaturityDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbDerOptPC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcDerOPStrikePrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbDerOptAE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TPDRS.ResumeLayout(False)
        CType(Me.GrpRS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpRS.ResumeLayout(False)
        Me.GrpRS.PerformLayout()
        CType(Me.cmbDerRSBasis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDerRSFloatCurr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDerRSFixCurr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadioDerRSRateIndex.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcDerRSFrecuency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDerRSLCD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDerRSLCD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDerRSNCD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDerRSNCD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TPDLN.ResumeLayout(False)
        CType(Me.GrpDL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpDL.ResumeLayout(False)
        Me.GrpDL.PerformLayout()
        CType(Me.txtDerLinkedAsset.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calDerLNInterestRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDerLNLCD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDerLNLCD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDerLNNCD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDerLNNCD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TPDCI.ResumeLayout(False)
        CType(Me.GrpDCI, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpDCI.ResumeLayout(False)
        Me.GrpDCI.PerformLayout()
        CType(Me.cmbDerDCICurrPair.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDerDCIBasis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDerDCICshCp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDerDCIAltCurr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDerDCIBaseCurr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TPSP.ResumeLayout(False)
        CType(Me.GrpSP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpSP.ResumeLayout(False)
        Me.GrpSP.PerformLayout()
        CType(Me.meDerSPDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDerSPTotalObsPeriod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDerSPIssueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDerSPIssueDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDerSPMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDerSPMaturityDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDerSPGuaranteedDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDerSPGuaranteedDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDerSPFrequency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDerSPExcelBasis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ForexMain.ResumeLayout(False)
        CType(Me.gcFrxMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcFrxMain.ResumeLayout(False)
        Me.gcFrxMain.PerformLayout()
        CType(Me.cmbFrxCommAssetClass.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFrxValMethod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFrxComplianceAssetClass.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFrxStockCycle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFrxCPCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFrxCshCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFrxWithHoldingTax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFrxDecla.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFrxIDSource.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcFrxRebateRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFrxRebatableFlag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFrxCountryID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFrxAssetClass.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFrxAccType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub

End Class
