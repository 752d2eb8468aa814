Partial Class FormStockWizard
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart13()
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
        Dim ConditionValidationRule20 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule21 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule22 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule23 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        lblFrxCurr2.Name = "lblFrxCurr2"
        lblFrxCurr2.Size = New System.Drawing.Size(63, 16)
        lblFrxCurr2.TabIndex = 18
        lblFrxCurr2.Text = "lblFrxCurr2"
        txtFrxCurr2.Location = New System.Drawing.Point(412, 42)
        txtFrxCurr2.Margin = New System.Windows.Forms.Padding(4)
        txtFrxCurr2.Name = "txtFrxCurr2"
        txtFrxCurr2.Properties.MaxLength = 15
        txtFrxCurr2.Properties.ReadOnly = True
        txtFrxCurr2.Size = New System.Drawing.Size(68, 22)
        txtFrxCurr2.TabIndex = 3
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        dvpFrx.SetValidationRule(txtFrxCurr2, ConditionValidationRule6)
        lblFrxCurr1.Location = New System.Drawing.Point(63, 80)
        lblFrxCurr1.Margin = New System.Windows.Forms.Padding(4)
        lblFrxCurr1.Name = "lblFrxCurr1"
        lblFrxCurr1.Size = New System.Drawing.Size(63, 16)
        lblFrxCurr1.TabIndex = 16
        lblFrxCurr1.Text = "lblFrxCurr1"
        txtFrxCurr1.Location = New System.Drawing.Point(317, 42)
        txtFrxCurr1.Margin = New System.Windows.Forms.Padding(4)
        txtFrxCurr1.Name = "txtFrxCurr1"
        txtFrxCurr1.Properties.MaxLength = 15
        txtFrxCurr1.Properties.ReadOnly = True
        txtFrxCurr1.Size = New System.Drawing.Size(68, 22)
        txtFrxCurr1.TabIndex = 2
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        dvpFrx.SetValidationRule(txtFrxCurr1, ConditionValidationRule7)
        lblFrxCshCP.Location = New System.Drawing.Point(63, 142)
        lblFrxCshCP.Margin = New System.Windows.Forms.Padding(4)
        lblFrxCshCP.Name = "lblFrxCshCP"
        lblFrxCshCP.Size = New System.Drawing.Size(67, 16)
        lblFrxCshCP.TabIndex = 12
        lblFrxCshCP.Text = "lblFrxCshCP"
        txtFrxID.EditValue = "CUR"
        txtFrxID.Location = New System.Drawing.Point(229, 42)
        txtFrxID.Margin = New System.Windows.Forms.Padding(4)
        txtFrxID.Name = "txtFrxID"
        txtFrxID.Properties.MaxLength = 15
        txtFrxID.Properties.ReadOnly = True
        txtFrxID.Size = New System.Drawing.Size(68, 22)
        txtFrxID.TabIndex = 1
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        dvpFrx.SetValidationRule(txtFrxID, ConditionValidationRule8)
        lblFrxDesc.Location = New System.Drawing.Point(63, 240)
        lblFrxDesc.Margin = New System.Windows.Forms.Padding(4)
        lblFrxDesc.Name = "lblFrxDesc"
        lblFrxDesc.Size = New System.Drawing.Size(58, 16)
        lblFrxDesc.TabIndex = 10
        lblFrxDesc.Text = "lblFrxDesc"
        txtFrxDesc.Location = New System.Drawing.Point(229, 236)
        txtFrxDesc.Margin = New System.Windows.Forms.Padding(4)
        txtFrxDesc.Name = "txtFrxDesc"
        txtFrxDesc.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        txtFrxDesc.Properties.Appearance.Options.UseBackColor = True
        txtFrxDesc.Properties.MaxLength = 500
        txtFrxDesc.Size = New System.Drawing.Size(262, 22)
        txtFrxDesc.TabIndex = 10
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = "This value is not valid"
        dvpFrx.SetValidationRule(txtFrxDesc, ConditionValidationRule9)
        txtFrxStockName.Location = New System.Drawing.Point(229, 204)
        txtFrxStockName.Margin = New System.Windows.Forms.Padding(4)
        txtFrxStockName.Name = "txtFrxStockName"
        txtFrxStockName.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        txtFrxStockName.Properties.Appearance.Options.UseBackColor = True
        txtFrxStockName.Properties.MaxLength = 200
        txtFrxStockName.Size = New System.Drawing.Size(173, 22)
        txtFrxStockName.TabIndex = 9
        lblFrxStockName.Location = New System.Drawing.Point(63, 208)
        lblFrxStockName.Margin = New System.Windows.Forms.Padding(4)
        lblFrxStockName.Name = "lblFrxStockName"
        lblFrxStockName.Size = New System.Drawing.Size(95, 16)
        lblFrxStockName.TabIndex = 7
        lblFrxStockName.Text = "lblFrxStockName"
        lblFrxStockCode.Location = New System.Drawing.Point(63, 46)
        lblFrxStockCode.Margin = New System.Windows.Forms.Padding(4)
        lblFrxStockCode.Name = "lblFrxStockCode"
        lblFrxStockCode.Size = New System.Drawing.Size(91, 16)
        lblFrxStockCode.TabIndex = 3
        lblFrxStockCode.Text = "lblFrxStockCode"
        ForwardMain.Controls.Add(Me.gcFwdMain)
        ForwardMain.DescriptionText = ""
        ForwardMain.Margin = New System.Windows.Forms.Padding(4)
        ForwardMain.Name = "ForwardMain"
        ForwardMain.Size = New System.Drawing.Size(925, 543)
        ForwardMain.Text = "FwdMainText"
        gcFwdMain.Controls.Add(Me.cmbFwdCommAssetClass)
        gcFwdMain.Controls.Add(Me.lblFwdCommAssetClass)
        gcFwdMain.Controls.Add(Me.cmbFwdValMethod)
        gcFwdMain.Controls.Add(Me.lblFwdValMethod)
        gcFwdMain.Controls.Add(Me.lblFwdComplianceAssetClass)
        gcFwdMain.Controls.Add(Me.cmbFwdComplianceAssetClass)
        gcFwdMain.Controls.Add(Me.cmbFwdStockCycle)
        gcFwdMain.Controls.Add(Me.lblFwdCurrPair)
        gcFwdMain.Controls.Add(Me.cmbFwdCurrPair)
        gcFwdMain.Controls.Add(Me.calcFwdMultiplier)
        gcFwdMain.Controls.Add(Me.lblFwdMultiplier)
        gcFwdMain.Controls.Add(Me.txtFwdCP)
        gcFwdMain.Controls.Add(Me.LabelControl6)
        gcFwdMain.Controls.Add(Me.LabelControl7)
        gcFwdMain.Controls.Add(Me.LabelControl8)
        gcFwdMain.Controls.Add(Me.txtFwdSettleCurr)
        gcFwdMain.Controls.Add(Me.txtFwdHedgeCurr)
        gcFwdMain.Controls.Add(Me.txtFwdID)
        gcFwdMain.Controls.Add(Me.lblFwdStockCode)
        gcFwdMain.Controls.Add(Me.cmbFwdHedgeCurr)
        gcFwdMain.Controls.Add(Me.cmbFwdSettleCurr)
        gcFwdMain.Controls.Add(Me.lblFwdSettleCurr)
        gcFwdMain.Controls.Add(Me.lblFwdHedgeCurr)
        gcFwdMain.Controls.Add(Me.lblFwdStockDesc)
        gcFwdMain.Controls.Add(Me.txtFwdStockDesc)
        gcFwdMain.Controls.Add(Me.txtFwdStockName)
        gcFwdMain.Controls.Add(Me.lblFwdStockName)
        gcFwdMain.Controls.Add(Me.lblFwdDeclare)
        gcFwdMain.Controls.Add(Me.cmbFwdDeclare)
        gcFwdMain.Controls.Add(Me.lblFwdIDSource)
        gcFwdMain.Controls.Add(Me.cmbFwdIDSource)
        gcFwdMain.Controls.Add(Me.lblFwdIssuerCode)
        gcFwdMain.Controls.Add(Me.cmbFwdIssuerCode)
        gcFwdMain.Controls.Add(Me.cmbFwdExchange)
        gcFwdMain.Controls.Add(Me.cmbFwdCountryID)
        gcFwdMain.Controls.Add(Me.cmbFwdAccType)
        gcFwdMain.Controls.Add(Me.cmbFwdAssetClass)
        gcFwdMain.Controls.Add(Me.CalcFwdRebateRate)
        gcFwdMain.Controls.Add(Me.lblFwdRebatableRate)
        gcFwdMain.Controls.Add(Me.cmbFwdRebatableFlag)
        gcFwdMain.Controls.Add(Me.lblFwdRebatableFlag)
        gcFwdMain.Controls.Add(Me.cmbFwdStockCurr)
        gcFwdMain.Controls.Add(Me.cmbFwdCPCode)
        gcFwdMain.Controls.Add(Me.lblFwdISINCode)
        gcFwdMain.Controls.Add(Me.txtFwdISINCode)
        gcFwdMain.Controls.Add(Me.cmbFwdIslamicFlag)
        gcFwdMain.Controls.Add(Me.lblFwdIslamicFlag)
        gcFwdMain.Controls.Add(Me.lblFwdListed)
        gcFwdMain.Controls.Add(Me.cmbFwdListed)
        gcFwdMain.Controls.Add(Me.lblFwdStockCycle)
        gcFwdMain.Controls.Add(Me.lblFwdCountryID)
        gcFwdMain.Controls.Add(Me.lblFwdAssetClass)
        gcFwdMain.Controls.Add(Me.lblFwdAccType)
        gcFwdMain.Controls.Add(Me.lblFwdExchange)
        gcFwdMain.Controls.Add(Me.lblFwdStockCurrency)
        gcFwdMain.Controls.Add(Me.lblFwdCPCode)
        gcFwdMain.Dock = System.Windows.Forms.DockStyle.Fill
        gcFwdMain.Location = New System.Drawing.Point(0, 0)
        gcFwdMain.Margin = New System.Windows.Forms.Padding(4)
        gcFwdMain.Name = "gcFwdMain"
        gcFwdMain.Size = New System.Drawing.Size(925, 543)
        gcFwdMain.TabIndex = 0
        gcFwdMain.Text = "gcFwdMain"
        cmbFwdCommAssetClass.Location = New System.Drawing.Point(259, 330)
        cmbFwdCommAssetClass.Margin = New System.Windows.Forms.Padding(4)
        cmbFwdCommAssetClass.Name = "cmbFwdCommAssetClass"
        cmbFwdCommAssetClass.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        cmbFwdCommAssetClass.Properties.Appearance.Options.UseBackColor = True
        cmbFwdCommAssetClass.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        cmbFwdCommAssetClass.Properties.DropDownRows = 8
        cmbFwdCommAssetClass.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        cmbFwdCommAssetClass.Properties.HotTrackItems = False
        cmbFwdCommAssetClass.Properties.NullText = ""
        cmbFwdCommAssetClass.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        cmbFwdCommAssetClass.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        cmbFwdCommAssetClass.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        cmbFwdCommAssetClass.Size = New System.Drawing.Size(175, 22)
        cmbFwdCommAssetClass.TabIndex = 12
        ConditionValidationRule10.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule10.ErrorText = "This value is not valid"
        dvpFwd.SetValidationRule(cmbFwdCommAssetClass, ConditionValidationRule10)
        lblFwdCommAssetClass.Location = New System.Drawing.Point(88, 332)
        lblFwdCommAssetClass.Margin = New System.Windows.Forms.Padding(4)
        lblFwdCommAssetClass.Name = "lblFwdCommAssetClass"
        lblFwdCommAssetClass.Size = New System.Drawing.Size(135, 16)
        lblFwdCommAssetClass.TabIndex = 1033
        lblFwdCommAssetClass.Text = "lblFwdCommAssetClass"
        cmbFwdValMethod.Location = New System.Drawing.Point(645, 174)
        cmbFwdValMethod.Margin = New System.Windows.Forms.Padding(4)
        cmbFwdValMethod.Name = "cmbFwdValMethod"
        cmbFwdValMethod.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        cmbFwdValMethod.Properties.Appearance.Options.UseBackColor = True
        cmbFwdValMethod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        cmbFwdValMethod.Properties.DropDownRows = 8
        cmbFwdValMethod.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        cmbFwdValMethod.Properties.HotTrackItems = False
        cmbFwdValMethod.Properties.NullText = ""
        cmbFwdValMethod.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        cmbFwdValMethod.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        cmbFwdValMethod.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        cmbFwdValMethod.Size = New System.Drawing.Size(175, 22)
        cmbFwdValMethod.TabIndex = 18
        ConditionValidationRule11.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule11.ErrorText = "This value is not valid"
        dvpFwd.SetValidationRule(cmbFwdValMethod, ConditionValidationRule11)
        lblFwdValMethod.Location = New System.Drawing.Point(504, 176)
        lblFwdValMethod.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        lblFwdValMethod.Name = "lblFwdValMethod"
        lblFwdValMethod.Size = New System.Drawing.Size(97, 16)
        lblFwdValMethod.TabIndex = 1032
        lblFwdValMethod.Text = "lblFwdValMethod"
        lblFwdComplianceAssetClass.Location = New System.Drawing.Point(88, 302)
        lblFwdComplianceAssetClass.Margin = New System.Windows.Forms.Padding(4)
        lblFwdComplianceAssetClass.Name = "lblFwdComplianceAssetClass"
        lblFwdComplianceAssetClass.Size = New System.Drawing.Size(164, 16)
        lblFwdComplianceAssetClass.TabIndex = 1031
        lblFwdComplianceAssetClass.Text = "lblFwdComplianceAssetClass"
        cmbFwdComplianceAssetClass.Location = New System.Drawing.Point(259, 298)
        cmbFwdComplianceAssetClass.Margin = New System.Windows.Forms.Padding(4)
        cmbFwdComplianceAssetClass.Name = "cmbFwdComplianceAssetClass"
        cmbFwdComplianceAssetClass.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        cmbFwdComplianceAssetClass.Properties.Appearance.Options.UseBackColor = True
        cmbFwdComplianceAssetClass.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        cmbFwdComplianceAssetClass.Properties.DropDownRows = 8
        cmbFwdComplianceAssetClass.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        cmbFwdComplianceAssetClass.Properties.HotTrackItems = False
        cmbFwdComplianceAssetClass.Properties.NullText = ""
        cmbFwdComplianceAssetClass.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        cmbFwdComplianceAssetClass.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        cmbFwdComplianceAssetClass.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        cmbFwdComplianceAssetClass.Size = New System.Drawing.Size(175, 22)
        cmbFwdComplianceAssetClass.TabIndex = 11
        ConditionValidationRule12.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule12.ErrorText = "This value is not valid"
        dvpFwd.SetValidationRule(cmbFwdComplianceAssetClass, ConditionValidationRule12)
        cmbFwdStockCycle.Location = New System.Drawing.Point(645, 138)
        cmbFwdStockCycle.Margin = New System.Windows.Forms.Padding(4)
        cmbFwdStockCycle.Name = "cmbFwdStockCycle"
        cmbFwdStockCycle.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        cmbFwdStockCycle.Properties.Appearance.Options.UseBackColor = True
        cmbFwdStockCycle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        cmbFwdStockCycle.Properties.DropDownRows = 8
        cmbFwdStockCycle.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        cmbFwdStockCycle.Properties.HotTrackItems = False
        cmbFwdStockCycle.Properties.NullText = ""
        cmbFwdStockCycle.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        cmbFwdStockCycle.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        cmbFwdStockCycle.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        cmbFwdStockCycle.Size = New System.Drawing.Size(175, 22)
        cmbFwdStockCycle.TabIndex = 17
        ConditionValidationRule13.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule13.ErrorText = "This value is not valid"
        dvpFwd.SetValidationRule(cmbFwdStockCycle, ConditionValidationRule13)
        lblFwdCurrPair.Location = New System.Drawing.Point(88, 142)
        lblFwdCurrPair.Margin = New System.Windows.Forms.Padding(4)
        lblFwdCurrPair.Name = "lblFwdCurrPair"
        lblFwdCurrPair.Size = New System.Drawing.Size(84, 16)
        lblFwdCurrPair.TabIndex = 1029
        lblFwdCurrPair.Text = "lblFwdCurrPair"
        cmbFwdCurrPair.Location = New System.Drawing.Point(259, 138)
        cmbFwdCurrPair.Margin = New System.Windows.Forms.Padding(4)
        cmbFwdCurrPair.Name = "cmbFwdCurrPair"
        cmbFwdCurrPair.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        cmbFwdCurrPair.Properties.Appearance.Options.UseBackColor = True
        cmbFwdCurrPair.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        cmbFwdCurrPair.Properties.DropDownRows = 8
        cmbFwdCurrPair.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        cmbFwdCurrPair.Properties.HotTrackItems = False
        cmbFwdCurrPair.Properties.NullText = ""
        cmbFwdCurrPair.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        cmbFwdCurrPair.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        cmbFwdCurrPair.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        cmbFwdCurrPair.Size = New System.Drawing.Size(175, 22)
        cmbFwdCurrPair.TabIndex = 6
        ConditionValidationRule14.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule14.ErrorText = "This value is not valid"
        dvpFwd.SetValidationRule(cmbFwdCurrPair, ConditionValidationRule14)
        calcFwdMultiplier.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        calcFwdMultiplier.Location = New System.Drawing.Point(645, 266)
        calcFwdMultiplier.Margin = New System.Windows.Forms.Padding(4)
        calcFwdMultiplier.Name = "calcFwdMultiplier"
        calcFwdMultiplier.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        calcFwdMultiplier.Properties.Appearance.Options.UseBackColor = True
        calcFwdMultiplier.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        calcFwdMultiplier.Properties.Mask.UseMaskAsDisplayFormat = True
        calcFwdMultiplier.Properties.MaskSettings.Set("mask", "n10")
        calcFwdMultiplier.Size = New System.Drawing.Size(175, 22)
        calcFwdMultiplier.TabIndex = 21
        lblFwdMultiplier.Location = New System.Drawing.Point(504, 270)
        lblFwdMultiplier.Margin = New System.Windows.Forms.Padding(4)
        lblFwdMultiplier.Name = "lblFwdMultiplier"
        lblFwdMultiplier.Size = New System.Drawing.Size(89, 16)
        lblFwdMultiplier.TabIndex = 1027
        lblFwdMultiplier.Text = "lblFwdMultiplier"
        txtFwdCP.Location = New System.Drawing.Point(536, 42)
        txtFwdCP.Margin = New System.Windows.Forms.Padding(4)
        txtFwdCP.Name = "txtFwdCP"
        txtFwdCP.Properties.MaxLength = 15
        txtFwdCP.Properties.ReadOnly = True
        txtFwdCP.Size = New System.Drawing.Size(153, 22)
        txtFwdCP.TabIndex = 3
        ConditionValidationRule15.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule15.ErrorText = "This value is not valid"
        dvpFwd.SetValidationRule(txtFwdCP, ConditionValidationRule15)
        LabelControl6.Location = New System.Drawing.Point(516, 48)
        LabelControl6.Margin = New System.Windows.Forms.Padding(4)
        LabelControl6.Name = "LabelControl6"
        LabelControl6.Size = New System.Drawing.Size(8, 16)
        LabelControl6.TabIndex = 1025
        LabelControl6.Text = "*"
        LabelControl7.Location = New System.Drawing.Point(427, 48)
        LabelControl7.Margin = New System.Windows.Forms.Padding(4)
        LabelControl7.Name = "LabelControl7"
        LabelControl7.Size = New System.Drawing.Size(8, 16)
        LabelControl7.TabIndex = 1024
        LabelControl7.Text = "*"
        LabelControl8.Location = New System.Drawing.Point(334, 49)
        LabelControl8.Margin = New System.Windows.Forms.Padding(4)
        LabelControl8.Name = "LabelControl8"
        LabelControl8.Size = New System.Drawing.Size(8, 16)
        LabelControl8.TabIndex = 1023
        LabelControl8.Text = "*"
        txtFwdSettleCurr.Location = New System.Drawing.Point(442, 42)
        txtFwdSettleCurr.Margin = New System.Windows.Forms.Padding(4)
        txtFwdSettleCurr.Name = "txtFwdSettleCurr"
        txtFwdSettleCurr.Properties.MaxLength = 15
        txtFwdSettleCurr.Properties.ReadOnly = True
        txtFwdSettleCurr.Size = New System.Drawing.Size(68, 22)
        txtFwdSettleCurr.TabIndex = 2
        ConditionValidationRule16.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule16.ErrorText = "This value is not valid"
        dvpFwd.SetValidationRule(txtFwdSettleCurr, ConditionValidationRule16)
        txtFwdHedgeCurr.Location = New System.Drawing.Point(348, 42)
        txtFwdHedgeCurr.Margin = New System.Windows.Forms.Padding(4)
        txtFwdHedgeCurr.Name = "txtFwdHedgeCurr"
        txtFwdHedgeCurr.Properties.MaxLength = 15
        txtFwdHedgeCurr.Properties.ReadOnly = True
        txtFwdHedgeCurr.Size = New System.Drawing.Size(68, 22)
        txtFwdHedgeCurr.TabIndex = 1
        ConditionValidationRule17.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule17.ErrorText = "This value is not valid"
        dvpFwd.SetValidationRule(txtFwdHedgeCurr, ConditionValidationRule17)
        txtFwdID.EditValue = "DCF"
        txtFwdID.Location = New System.Drawing.Point(259, 42)
        txtFwdID.Margin = New System.Windows.Forms.Padding(4)
        txtFwdID.Name = "txtFwdID"
        txtFwdID.Properties.MaxLength = 15
        txtFwdID.Properties.ReadOnly = True
        txtFwdID.Size = New System.Drawing.Size(68, 22)
        txtFwdID.TabIndex = 0
        ConditionValidationRule18.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule18.ErrorText = "This value is not valid"
        dvpFwd.SetValidationRule(txtFwdID, ConditionValidationRule18)
        lblFwdStockCode.Location = New System.Drawing.Point(88, 46)
        lblFwdStockCode.Margin = New System.Windows.Forms.Padding(4)
        lblFwdStockCode.Name = "lblFwdStockCode"
        lblFwdStockCode.Size = New System.Drawing.Size(97, 16)
        lblFwdStockCode.TabIndex = 1021
        lblFwdStockCode.Text = "lblFwdStockCode"
        cmbFwdHedgeCurr.Location = New System.Drawing.Point(259, 170)
        cmbFwdHedgeCurr.Margin = New System.Windows.Forms.Padding(4)
        cmbFwdHedgeCurr.Name = "cmbFwdHedgeCurr"
        cmbFwdHedgeCurr.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        cmbFwdHedgeCurr.Properties.Appearance.Options.UseBackColor = True
        cmbFwdHedgeCurr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        cmbFwdHedgeCurr.Properties.DropDownRows = 8
        cmbFwdHedgeCurr.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        cmbFwdHedgeCurr.Properties.HotTrackItems = False
        cmbFwdHedgeCurr.Properties.NullText = ""
        cmbFwdHedgeCurr.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        cmbFwdHedgeCurr.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        cmbFwdHedgeCurr.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        cmbFwdHedgeCurr.Size = New System.Drawing.Size(175, 22)
        cmbFwdHedgeCurr.TabIndex = 7
        ConditionValidationRule19.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule19.ErrorText = "This value is not valid"
        dvpFwd.SetValidationRule(cmbFwdHedgeCurr, ConditionValidationRule19)
        cmbFwdSettleCurr.Location = New System.Drawing.Point(259, 202)
        cmbFwdSettleCurr.Margin = New System.Windows.Forms.Padding(4)
        cmbFwdSettleCurr.Name = "cmbFwdSettleCurr"
        cmbFwdSettleCurr.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        cmbFwdSettleCurr.Properties.Appearance.Options.UseBackColor = True
        cmbFwdSettleCurr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        cmbFwdSettleCurr.Properties.DropDownRows = 8
        cmbFwdSettleCurr.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        cmbFwdSettleCurr.Properties.HotTrackItems = False
        cmbFwdSettleCurr.Properties.NullText = ""
        cmbFwdSettleCurr.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        cmbFwdSettleCurr.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        cmbFwdSettleCurr.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        cmbFwdSettleCurr.Size = New System.Drawing.Size(175, 22)
        cmbFwdSettleCurr.TabIndex = 8
        ConditionValidationRule20.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule20.ErrorText = "This value is not valid"
        dvpFwd.SetValidationRule(cmbFwdSettleCurr, ConditionValidationRule20)
        lblFwdSettleCurr.Location = New System.Drawing.Point(88, 206)
        lblFwdSettleCurr.Margin = New System.Windows.Forms.Padding(4)
        lblFwdSettleCurr.Name = "lblFwdSettleCurr"
        lblFwdSettleCurr.Size = New System.Drawing.Size(95, 16)
        lblFwdSettleCurr.TabIndex = 78
        lblFwdSettleCurr.Text = "lblFwdSettleCurr"
        lblFwdHedgeCurr.Location = New System.Drawing.Point(88, 174)
        lblFwdHedgeCurr.Margin = New System.Windows.Forms.Padding(4)
        lblFwdHedgeCurr.Name = "lblFwdHedgeCurr"
        lblFwdHedgeCurr.Size = New System.Drawing.Size(98, 16)
        lblFwdHedgeCurr.TabIndex = 79
        lblFwdHedgeCurr.Text = "lblFwdHedgeCurr"
        lblFwdStockDesc.Location = New System.Drawing.Point(88, 110)
        lblFwdStockDesc.Margin = New System.Windows.Forms.Padding(4)
        lblFwdStockDesc.Name = "lblFwdStockDesc"
        lblFwdStockDesc.Size = New System.Drawing.Size(95, 16)
        lblFwdStockDesc.TabIndex = 74
        lblFwdStockDesc.Text = "lblFwdStockDesc"
        txtFwdStockDesc.Location = New System.Drawing.Point(259, 106)
        txtFwdStockDesc.Margin = New System.Windows.Forms.Padding(4)
        txtFwdStockDesc.Name = "txtFwdStockDesc"
        txtFwdStockDesc.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        txtFwdStockDesc.Properties.Appearance.Options.UseBackColor = True
        txtFwdStockDesc.Properties.MaxLength = 500
        txtFwdStockDesc.Size = New System.Drawing.Size(561, 22)
        txtFwdStockDesc.TabIndex = 5
        ConditionValidationRule21.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule21.ErrorText = "This value is not valid"
        dvpFwd.SetValidationRule(txtFwdStockDesc, ConditionValidationRule21)
        txtFwdStockName.Location = New System.Drawing.Point(259, 74)
        txtFwdStockName.Margin = New System.Windows.Forms.Padding(4)
        txtFwdStockName.Name = "txtFwdStockName"
        txtFwdStockName.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        txtFwdStockName.Properties.Appearance.Options.UseBackColor = True
        txtFwdStockName.Properties.MaxLength = 200
        txtFwdStockName.Size = New System.Drawing.Size(561, 22)
        txtFwdStockName.TabIndex = 4
        ConditionValidationRule22.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule22.ErrorText = "This value is not valid"
        dvpFwd.SetValidationRule(txtFwdStockName, ConditionValidationRule22)
        lblFwdStockName.Location = New System.Drawing.Point(88, 78)
        lblFwdStockName.Margin = New System.Windows.Forms.Padding(4)
        lblFwdStockName.Name = "lblFwdStockName"
        lblFwdStockName.Size = New System.Drawing.Size(101, 16)
        lblFwdStockName.TabIndex = 72
        lblFwdStockName.Text = "lblFwdStockName"
        lblFwdDeclare.Location = New System.Drawing.Point(504, 398)
        lblFwdDeclare.Margin = New System.Windows.Forms.Padding(4)
        lblFwdDeclare.Name = "lblFwdDeclare"
        lblFwdDeclare.Size = New System.Drawing.Size(80, 16)
        lblFwdDeclare.TabIndex = 71
        lblFwdDeclare.Text = "lblFwdDeclare"
        cmbFwdDeclare.Location = New System.Drawing.Point(645, 394)
        cmbFwdDeclare.Margin = New System.Windows.Forms.Padding(4)
        cmbFwdDeclare.Name = "cmbFwdDeclare"
        cmbFwdDeclare.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        cmbFwdDeclare.Properties.Appearance.Options.UseBackColor = True
        cmbFwdDeclare.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbFwdDeclare.Size = New System.Drawing.Size(146, 22)
        cmbFwdDeclare.TabIndex = 25
        lblFwdIDSource.Location = New System.Drawing.Point(504, 462)
        lblFwdIDSource.Margin = New System.Windows.Forms.Padding(4)
        lblFwdIDSource.Name = "lblFwdIDSource"
        lblFwdIDSource.Size = New System.Drawing.Size(89, 16)
        lblFwdIDSource.TabIndex = 69
        lblFwdIDSource.Text = "lblFwdIDSource"
        cmbFwdIDSource.Location = New System.Drawing.Point(645, 458)
        cmbFwdIDSource.Margin = New System.Windows.Forms.Padding(4)
        cmbFwdIDSource.Name = "cmbFwdIDSource"
        cmbFwdIDSource.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        cmbFwdIDSource.Properties.Appearance.Options.UseBackColor = True
        cmbFwdIDSource.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        cmbFwdIDSource.Properties.DropDownRows = 8
        cmbFwdIDSource.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        cmbFwdIDSource.Properties.HotTrackItems = False
        cmbFwdIDSource.Properties.NullText = ""
        cmbFwdIDSource.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        cmbFwdIDSource.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        cmbFwdIDSource.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        cmbFwdIDSource.Size = New System.Drawing.Size(175, 22)
        cmbFwdIDSource.TabIndex = 27
        ConditionValidationRule23.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule23.ErrorText = "This value is not valid"
        dvpFwd.SetValidationRule(cmbFwdIDSource, ConditionValidationRule23)
        lblFwdIssuerCode.Location = New System.Drawing.Point(504, 430)
        lblFwdIssuerCode.Margin = New System.Windows.Forms.Padding(4)
        lblFwdIssuerCode.Name = "lblFwdIssuerCode"
        lblFwdIssuerCode.Size = New System.Drawing.Size(101, 16)
        lblFwdIssuerCode.TabIndex = 68
        lblFwdIssuerCode.Text = "lblFwdIssuerCode"
        cmbFwdIssuerCode.Location = New System.Drawing.Point(645, 426)
        cmbFwdIssuerCode.Margin = New System.Windows.Forms.Padding(4)
        cmbFwdIssuerCode.Name = "cmbFwdIssuerCode"
        cmbFwdIssuerCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        cmbFwdIssuerCode.Properties.Appearance.Options.UseBackColor = True
        cmbFwdIssuerCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        cmbFwdIssuerCode.Properties.DropDownRows = 8
    End Sub

End Class
