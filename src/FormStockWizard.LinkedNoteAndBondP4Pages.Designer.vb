Partial Class FormStockWizard
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart18()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormStockWizard))
        Dim ConditionValidationRule61 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule62 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule63 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule64 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule91 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule65 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule81 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule82 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule83 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule84 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule85 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule86 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule87 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule88 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule89 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule90 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.cmbLNCPCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbLNCPCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbLNCPCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbLNCPCode.Size = New System.Drawing.Size(175, 22)
        Me.cmbLNCPCode.TabIndex = 7
        ConditionValidationRule61.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule61.ErrorText = "This value is not valid"
        Me.dvpLinkedNote.SetValidationRule(Me.cmbLNCPCode, ConditionValidationRule61)
        Me.lblLNIssuerCode.Location = New System.Drawing.Point(425, 193)
        Me.lblLNIssuerCode.Margin = New System.Windows.Forms.Padding(4)
        Me.lblLNIssuerCode.Name = "lblLNIssuerCode"
        Me.lblLNIssuerCode.Size = New System.Drawing.Size(91, 16)
        Me.lblLNIssuerCode.TabIndex = 52
        Me.lblLNIssuerCode.Text = "lblLNIssuerCode"
        Me.cmbLNAssetClass.Location = New System.Drawing.Point(161, 68)
        Me.cmbLNAssetClass.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbLNAssetClass.Name = "cmbLNAssetClass"
        Me.cmbLNAssetClass.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbLNAssetClass.Properties.Appearance.Options.UseBackColor = True
        Me.cmbLNAssetClass.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close)})
        Me.cmbLNAssetClass.Properties.DropDownRows = 8
        Me.cmbLNAssetClass.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbLNAssetClass.Properties.HotTrackItems = False
        Me.cmbLNAssetClass.Properties.NullText = ""
        Me.cmbLNAssetClass.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbLNAssetClass.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbLNAssetClass.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbLNAssetClass.Size = New System.Drawing.Size(175, 22)
        Me.cmbLNAssetClass.TabIndex = 8
        ConditionValidationRule62.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule62.ErrorText = "This value is not valid"
        Me.dvpLinkedNote.SetValidationRule(Me.cmbLNAssetClass, ConditionValidationRule62)
        Me.cmbLNDeclare.Location = New System.Drawing.Point(570, 159)
        Me.cmbLNDeclare.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbLNDeclare.Name = "cmbLNDeclare"
        Me.cmbLNDeclare.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbLNDeclare.Properties.Appearance.Options.UseBackColor = True
        Me.cmbLNDeclare.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbLNDeclare.Size = New System.Drawing.Size(175, 22)
        Me.cmbLNDeclare.TabIndex = 21
        Me.cmbLNAccType.Location = New System.Drawing.Point(161, 158)
        Me.cmbLNAccType.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbLNAccType.Name = "cmbLNAccType"
        Me.cmbLNAccType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbLNAccType.Properties.Appearance.Options.UseBackColor = True
        Me.cmbLNAccType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbLNAccType.Properties.DropDownRows = 8
        Me.cmbLNAccType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbLNAccType.Properties.HotTrackItems = False
        Me.cmbLNAccType.Properties.NullText = ""
        Me.cmbLNAccType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbLNAccType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbLNAccType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbLNAccType.Size = New System.Drawing.Size(175, 22)
        Me.cmbLNAccType.TabIndex = 11
        ConditionValidationRule63.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule63.ErrorText = "This value is not valid"
        Me.dvpLinkedNote.SetValidationRule(Me.cmbLNAccType, ConditionValidationRule63)
        Me.lblLNDeclare.Location = New System.Drawing.Point(425, 162)
        Me.lblLNDeclare.Margin = New System.Windows.Forms.Padding(4)
        Me.lblLNDeclare.Name = "lblLNDeclare"
        Me.lblLNDeclare.Size = New System.Drawing.Size(70, 16)
        Me.lblLNDeclare.TabIndex = 50
        Me.lblLNDeclare.Text = "lblLNDeclare"
        Me.lblLNCountryID.Location = New System.Drawing.Point(15, 192)
        Me.lblLNCountryID.Margin = New System.Windows.Forms.Padding(4)
        Me.lblLNCountryID.Name = "lblLNCountryID"
        Me.lblLNCountryID.Size = New System.Drawing.Size(83, 16)
        Me.lblLNCountryID.TabIndex = 28
        Me.lblLNCountryID.Text = "lblLNCountryID"
        Me.txtLNISINCode.Location = New System.Drawing.Point(570, 128)
        Me.txtLNISINCode.Margin = New System.Windows.Forms.Padding(4)
        Me.txtLNISINCode.Name = "txtLNISINCode"
        Me.txtLNISINCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtLNISINCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtLNISINCode.Size = New System.Drawing.Size(173, 22)
        Me.txtLNISINCode.TabIndex = 20
        ConditionValidationRule64.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule64.ErrorText = "This value is not valid"
        Me.dvpLinkedNote.SetValidationRule(Me.txtLNISINCode, ConditionValidationRule64)
        Me.lblLNStockCurrency.Location = New System.Drawing.Point(15, 223)
        Me.lblLNStockCurrency.Margin = New System.Windows.Forms.Padding(4)
        Me.lblLNStockCurrency.Name = "lblLNStockCurrency"
        Me.lblLNStockCurrency.Size = New System.Drawing.Size(109, 16)
        Me.lblLNStockCurrency.TabIndex = 29
        Me.lblLNStockCurrency.Text = "lblLNStockCurrency"
        Me.lblLNISINCode.Location = New System.Drawing.Point(425, 132)
        Me.lblLNISINCode.Margin = New System.Windows.Forms.Padding(4)
        Me.lblLNISINCode.Name = "lblLNISINCode"
        Me.lblLNISINCode.Size = New System.Drawing.Size(80, 16)
        Me.lblLNISINCode.TabIndex = 48
        Me.lblLNISINCode.Text = "lblLNISINCode"
        Me.lblLNExchange.Location = New System.Drawing.Point(15, 254)
        Me.lblLNExchange.Margin = New System.Windows.Forms.Padding(4)
        Me.lblLNExchange.Name = "lblLNExchange"
        Me.lblLNExchange.Size = New System.Drawing.Size(81, 16)
        Me.lblLNExchange.TabIndex = 30
        Me.lblLNExchange.Text = "lblLNExchange"
        Me.lblLNRebatableRate.Location = New System.Drawing.Point(425, 101)
        Me.lblLNRebatableRate.Margin = New System.Windows.Forms.Padding(4)
        Me.lblLNRebatableRate.Name = "lblLNRebatableRate"
        Me.lblLNRebatableRate.Size = New System.Drawing.Size(110, 16)
        Me.lblLNRebatableRate.TabIndex = 47
        Me.lblLNRebatableRate.Text = "lblLNRebatableRate"
        Me.cmbLNCountryID.Location = New System.Drawing.Point(161, 188)
        Me.cmbLNCountryID.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbLNCountryID.Name = "cmbLNCountryID"
        Me.cmbLNCountryID.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbLNCountryID.Properties.Appearance.Options.UseBackColor = True
        Me.cmbLNCountryID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close)})
        Me.cmbLNCountryID.Properties.DropDownRows = 8
        Me.cmbLNCountryID.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbLNCountryID.Properties.HotTrackItems = False
        Me.cmbLNCountryID.Properties.NullText = ""
        Me.cmbLNCountryID.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbLNCountryID.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbLNCountryID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbLNCountryID.Size = New System.Drawing.Size(175, 22)
        Me.cmbLNCountryID.TabIndex = 12
        ConditionValidationRule91.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule91.ErrorText = "This value is not valid"
        Me.dvpLinkedNote.SetValidationRule(Me.cmbLNCountryID, ConditionValidationRule91)
        Me.calcLNRebatableRate.Location = New System.Drawing.Point(570, 97)
        Me.calcLNRebatableRate.Margin = New System.Windows.Forms.Padding(4)
        Me.calcLNRebatableRate.Name = "calcLNRebatableRate"
        Me.calcLNRebatableRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcLNRebatableRate.Properties.Appearance.Options.UseBackColor = True
        Me.calcLNRebatableRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcLNRebatableRate.Size = New System.Drawing.Size(200, 22)
        Me.calcLNRebatableRate.TabIndex = 19
        Me.cmbLNStockCurrency.Location = New System.Drawing.Point(161, 219)
        Me.cmbLNStockCurrency.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbLNStockCurrency.Name = "cmbLNStockCurrency"
        Me.cmbLNStockCurrency.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbLNStockCurrency.Properties.Appearance.Options.UseBackColor = True
        Me.cmbLNStockCurrency.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close)})
        Me.cmbLNStockCurrency.Properties.DropDownRows = 8
        Me.cmbLNStockCurrency.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbLNStockCurrency.Properties.HotTrackItems = False
        Me.cmbLNStockCurrency.Properties.NullText = ""
        Me.cmbLNStockCurrency.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbLNStockCurrency.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbLNStockCurrency.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbLNStockCurrency.Size = New System.Drawing.Size(175, 22)
        Me.cmbLNStockCurrency.TabIndex = 13
        ConditionValidationRule65.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule65.ErrorText = "This value is not valid"
        Me.dvpLinkedNote.SetValidationRule(Me.cmbLNStockCurrency, ConditionValidationRule65)
        Me.cmbLNRebatableFlag.Location = New System.Drawing.Point(570, 66)
        Me.cmbLNRebatableFlag.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbLNRebatableFlag.Name = "cmbLNRebatableFlag"
        Me.cmbLNRebatableFlag.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbLNRebatableFlag.Properties.Appearance.Options.UseBackColor = True
        Me.cmbLNRebatableFlag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbLNRebatableFlag.Size = New System.Drawing.Size(175, 22)
        Me.cmbLNRebatableFlag.TabIndex = 18
        ConditionValidationRule81.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule81.ErrorText = "This value is not valid"
        Me.dvpLinkedNote.SetValidationRule(Me.cmbLNRebatableFlag, ConditionValidationRule81)
        Me.cmbLNExchange.Location = New System.Drawing.Point(161, 250)
        Me.cmbLNExchange.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbLNExchange.Name = "cmbLNExchange"
        Me.cmbLNExchange.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbLNExchange.Properties.Appearance.Options.UseBackColor = True
        Me.cmbLNExchange.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close)})
        Me.cmbLNExchange.Properties.DropDownRows = 8
        Me.cmbLNExchange.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbLNExchange.Properties.HotTrackItems = False
        Me.cmbLNExchange.Properties.NullText = ""
        Me.cmbLNExchange.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbLNExchange.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbLNExchange.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbLNExchange.Size = New System.Drawing.Size(175, 22)
        Me.cmbLNExchange.TabIndex = 14
        ConditionValidationRule82.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule82.ErrorText = "This value is not valid"
        Me.dvpLinkedNote.SetValidationRule(Me.cmbLNExchange, ConditionValidationRule82)
        Me.lblLNRebatableFlag.Location = New System.Drawing.Point(425, 70)
        Me.lblLNRebatableFlag.Margin = New System.Windows.Forms.Padding(4)
        Me.lblLNRebatableFlag.Name = "lblLNRebatableFlag"
        Me.lblLNRebatableFlag.Size = New System.Drawing.Size(108, 16)
        Me.lblLNRebatableFlag.TabIndex = 44
        Me.lblLNRebatableFlag.Text = "lblLNRebatableFlag"
        Me.lblLNStockCycle.Location = New System.Drawing.Point(15, 284)
        Me.lblLNStockCycle.Margin = New System.Windows.Forms.Padding(4)
        Me.lblLNStockCycle.Name = "lblLNStockCycle"
        Me.lblLNStockCycle.Size = New System.Drawing.Size(88, 16)
        Me.lblLNStockCycle.TabIndex = 36
        Me.lblLNStockCycle.Text = "lblLNStockCycle"
        Me.cmbLNIslamicFlag.Location = New System.Drawing.Point(570, 36)
        Me.cmbLNIslamicFlag.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbLNIslamicFlag.Name = "cmbLNIslamicFlag"
        Me.cmbLNIslamicFlag.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbLNIslamicFlag.Properties.Appearance.Options.UseBackColor = True
        Me.cmbLNIslamicFlag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbLNIslamicFlag.Size = New System.Drawing.Size(175, 22)
        Me.cmbLNIslamicFlag.TabIndex = 17
        ConditionValidationRule83.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule83.ErrorText = "This value is not valid"
        Me.dvpLinkedNote.SetValidationRule(Me.cmbLNIslamicFlag, ConditionValidationRule83)
        Me.lblLNListed.Location = New System.Drawing.Point(425, 9)
        Me.lblLNListed.Margin = New System.Windows.Forms.Padding(4)
        Me.lblLNListed.Name = "lblLNListed"
        Me.lblLNListed.Size = New System.Drawing.Size(60, 16)
        Me.lblLNListed.TabIndex = 38
        Me.lblLNListed.Text = "lblLNListed"
        Me.lblLNIslamicFlag.Location = New System.Drawing.Point(425, 39)
        Me.lblLNIslamicFlag.Margin = New System.Windows.Forms.Padding(4)
        Me.lblLNIslamicFlag.Name = "lblLNIslamicFlag"
        Me.lblLNIslamicFlag.Size = New System.Drawing.Size(91, 16)
        Me.lblLNIslamicFlag.TabIndex = 40
        Me.lblLNIslamicFlag.Text = "lblLNIslamicFlag"
        Me.cmbLNListed.Location = New System.Drawing.Point(570, 5)
        Me.cmbLNListed.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbLNListed.Name = "cmbLNListed"
        Me.cmbLNListed.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbLNListed.Properties.Appearance.Options.UseBackColor = True
        Me.cmbLNListed.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbLNListed.Size = New System.Drawing.Size(175, 22)
        Me.cmbLNListed.TabIndex = 16
        ConditionValidationRule84.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule84.ErrorText = "This value is not valid"
        Me.dvpLinkedNote.SetValidationRule(Me.cmbLNListed, ConditionValidationRule84)
        Me.pcLNCurrPair.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcLNCurrPair.Controls.Add(Me.cmbLNCurrPair)
        Me.pcLNCurrPair.Controls.Add(Me.lblLNCurrPair)
        Me.pcLNCurrPair.Controls.Add(Me.lblLNRoundCurr)
        Me.pcLNCurrPair.Controls.Add(Me.cmbLNRoundCurr)
        Me.pcLNCurrPair.Location = New System.Drawing.Point(56, 154)
        Me.pcLNCurrPair.Margin = New System.Windows.Forms.Padding(4)
        Me.pcLNCurrPair.Name = "pcLNCurrPair"
        Me.pcLNCurrPair.Size = New System.Drawing.Size(373, 62)
        Me.pcLNCurrPair.TabIndex = 3
        Me.cmbLNCurrPair.Location = New System.Drawing.Point(161, 4)
        Me.cmbLNCurrPair.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbLNCurrPair.Name = "cmbLNCurrPair"
        Me.cmbLNCurrPair.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbLNCurrPair.Properties.Appearance.Options.UseBackColor = True
        Me.cmbLNCurrPair.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close)})
        Me.cmbLNCurrPair.Properties.DropDownRows = 8
        Me.cmbLNCurrPair.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbLNCurrPair.Properties.HotTrackItems = False
        Me.cmbLNCurrPair.Properties.NullText = ""
        Me.cmbLNCurrPair.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbLNCurrPair.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbLNCurrPair.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbLNCurrPair.Size = New System.Drawing.Size(175, 22)
        Me.cmbLNCurrPair.TabIndex = 4
        Me.lblLNCurrPair.Location = New System.Drawing.Point(15, 7)
        Me.lblLNCurrPair.Margin = New System.Windows.Forms.Padding(4)
        Me.lblLNCurrPair.Name = "lblLNCurrPair"
        Me.lblLNCurrPair.Size = New System.Drawing.Size(74, 16)
        Me.lblLNCurrPair.TabIndex = 16
        Me.lblLNCurrPair.Text = "lblLNCurrPair"
        Me.lblLNRoundCurr.Location = New System.Drawing.Point(15, 38)
        Me.lblLNRoundCurr.Margin = New System.Windows.Forms.Padding(4)
        Me.lblLNRoundCurr.Name = "lblLNRoundCurr"
        Me.lblLNRoundCurr.Size = New System.Drawing.Size(88, 16)
        Me.lblLNRoundCurr.TabIndex = 18
        Me.lblLNRoundCurr.Text = "lblLNRoundCurr"
        Me.cmbLNRoundCurr.Location = New System.Drawing.Point(161, 34)
        Me.cmbLNRoundCurr.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbLNRoundCurr.Name = "cmbLNRoundCurr"
        Me.cmbLNRoundCurr.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbLNRoundCurr.Properties.Appearance.Options.UseBackColor = True
        Me.cmbLNRoundCurr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close)})
        Me.cmbLNRoundCurr.Properties.DropDownRows = 8
        Me.cmbLNRoundCurr.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbLNRoundCurr.Properties.HotTrackItems = False
        Me.cmbLNRoundCurr.Properties.NullText = ""
        Me.cmbLNRoundCurr.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbLNRoundCurr.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbLNRoundCurr.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbLNRoundCurr.Size = New System.Drawing.Size(175, 22)
        Me.cmbLNRoundCurr.TabIndex = 5
        Me.lblLNStockDesc.Location = New System.Drawing.Point(71, 129)
        Me.lblLNStockDesc.Margin = New System.Windows.Forms.Padding(4)
        Me.lblLNStockDesc.Name = "lblLNStockDesc"
        Me.lblLNStockDesc.Size = New System.Drawing.Size(85, 16)
        Me.lblLNStockDesc.TabIndex = 15
        Me.lblLNStockDesc.Text = "lblLNStockDesc"
        Me.lblLNStockName.Location = New System.Drawing.Point(71, 98)
        Me.lblLNStockName.Margin = New System.Windows.Forms.Padding(4)
        Me.lblLNStockName.Name = "lblLNStockName"
        Me.lblLNStockName.Size = New System.Drawing.Size(91, 16)
        Me.lblLNStockName.TabIndex = 14
        Me.lblLNStockName.Text = "lblLNStockName"
        Me.txtLNStockDesc.Location = New System.Drawing.Point(217, 126)
        Me.txtLNStockDesc.Margin = New System.Windows.Forms.Padding(4)
        Me.txtLNStockDesc.Name = "txtLNStockDesc"
        Me.txtLNStockDesc.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtLNStockDesc.Properties.Appearance.Options.UseBackColor = True
        Me.txtLNStockDesc.Properties.MaxLength = 500
        Me.txtLNStockDesc.Size = New System.Drawing.Size(625, 22)
        Me.txtLNStockDesc.TabIndex = 2
        ConditionValidationRule85.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule85.ErrorText = "This value is not valid"
        Me.dvpLinkedNote.SetValidationRule(Me.txtLNStockDesc, ConditionValidationRule85)
        Me.txtLNStockName.Location = New System.Drawing.Point(217, 95)
        Me.txtLNStockName.Margin = New System.Windows.Forms.Padding(4)
        Me.txtLNStockName.Name = "txtLNStockName"
        Me.txtLNStockName.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtLNStockName.Properties.Appearance.Options.UseBackColor = True
        Me.txtLNStockName.Properties.MaxLength = 200
        Me.txtLNStockName.Size = New System.Drawing.Size(625, 22)
        Me.txtLNStockName.TabIndex = 1
        ConditionValidationRule86.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule86.ErrorText = "This value is not valid"
        Me.dvpLinkedNote.SetValidationRule(Me.txtLNStockName, ConditionValidationRule86)
        Me.LabelControl36.Location = New System.Drawing.Point(289, 71)
        Me.LabelControl36.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl36.Name = "LabelControl36"
        Me.LabelControl36.Size = New System.Drawing.Size(8, 16)
        Me.LabelControl36.TabIndex = 8
        Me.LabelControl36.Text = "*"
        Me.txtLNType.Location = New System.Drawing.Point(217, 64)
        Me.txtLNType.Margin = New System.Windows.Forms.Padding(4)
        Me.txtLNType.Name = "txtLNType"
        Me.txtLNType.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.txtLNType.Properties.Appearance.Options.UseBackColor = True
        Me.txtLNType.Properties.ReadOnly = True
        Me.txtLNType.Size = New System.Drawing.Size(68, 22)
        Me.txtLNType.TabIndex = 21456
        Me.lblLNStockCode.Location = New System.Drawing.Point(71, 68)
        Me.lblLNStockCode.Margin = New System.Windows.Forms.Padding(4)
        Me.lblLNStockCode.Name = "lblLNStockCode"
        Me.lblLNStockCode.Size = New System.Drawing.Size(87, 16)
        Me.lblLNStockCode.TabIndex = 2
        Me.lblLNStockCode.Text = "lblLNStockCode"
        Me.cmbLNType.Location = New System.Drawing.Point(217, 33)
        Me.cmbLNType.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbLNType.Name = "cmbLNType"
        Me.cmbLNType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbLNType.Properties.Appearance.Options.UseBackColor = True
        Me.cmbLNType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbLNType.Size = New System.Drawing.Size(117, 22)
        Me.cmbLNType.TabIndex = 0
        ConditionValidationRule87.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule87.ErrorText = "This value is not valid"
        Me.dvpLinkedNote.SetValidationRule(Me.cmbLNType, ConditionValidationRule87)
        Me.lblLNType.Location = New System.Drawing.Point(71, 37)
        Me.lblLNType.Margin = New System.Windows.Forms.Padding(4)
        Me.lblLNType.Name = "lblLNType"
        Me.lblLNType.Size = New System.Drawing.Size(55, 16)
        Me.lblLNType.TabIndex = 0
        Me.lblLNType.Text = "lblLNType"
        Me.BondP4.Controls.Add(Me.gcAgency)
        Me.BondP4.Controls.Add(Me.gcBondPG4)
        Me.BondP4.DescriptionText = ""
        Me.BondP4.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.BondP4.Name = "BondP4"
        Me.BondP4.Size = New System.Drawing.Size(925, 543)
        Me.BondP4.Text = "BondP4Text"
        Me.gcAgency.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcAgency.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.gcAgency.Location = New System.Drawing.Point(0, 182)
        Me.gcAgency.MainView = Me.gvAgency
        Me.gcAgency.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.gcAgency.Name = "gcAgency"
        Me.gcAgency.Size = New System.Drawing.Size(925, 361)
        Me.gcAgency.TabIndex = 66
        Me.gcAgency.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvAgency})
        '
        'gvAgency
        '
        Me.gvAgency.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.qStockCode, Me.Agency, Me.qRank, Me.Rating})
        Me.gvAgency.DetailHeight = 431
        Me.gvAgency.GridControl = Me.gcAgency
        Me.gvAgency.Name = "gvAgency"
        Me.gvAgency.OptionsCustomization.AllowSort = False
        Me.gvAgency.OptionsEditForm.PopupEditFormWidth = 933
        Me.gvAgency.OptionsView.ShowGroupPanel = False
        '
        'qStockCode
        '
        Me.qStockCode.Caption = "Stock Code"
        Me.qStockCode.FieldName = "qStockCode"
        Me.qStockCode.MinWidth = 23
        Me.qStockCode.Name = "qStockCode"
        Me.qStockCode.OptionsColumn.AllowEdit = False
        Me.qStockCode.Visible = True
        Me.qStockCode.VisibleIndex = 0
        Me.qStockCode.Width = 87
        '
        'Agency
        '
        Me.Agency.Caption = "Agency"
        Me.Agency.FieldName = "Agency"
        Me.Agency.MinWidth = 23
        Me.Agency.Name = "Agency"
        Me.Agency.OptionsColumn.AllowEdit = False
        Me.Agency.Visible = True
        Me.Agency.VisibleIndex = 1
        Me.Agency.Width = 87
        '
        'qRank
        '
        Me.qRank.Caption = "Rank"
        Me.qRank.FieldName = "qRank"
        Me.qRank.MinWidth = 23
        Me.qRank.Name = "qRank"
        Me.qRank.Visible = True
        Me.qRank.VisibleIndex = 2
        Me.qRank.Width = 87
        '
        'Rating
        '
        Me.Rating.Caption = "Rating"
        Me.Rating.FieldName = "Rating"
        Me.Rating.MinWidth = 23
        Me.Rating.Name = "Rating"
        Me.Rating.OptionsColumn.AllowEdit = False
        Me.Rating.Visible = True
        Me.Rating.VisibleIndex = 3
        Me.Rating.Width = 87
        '
        'gcBondPG4
        '
        Me.gcBondPG4.Controls.Add(Me.lblCollateralType)
        Me.gcBondPG4.Controls.Add(Me.CmbCollateralType)
        Me.gcBondPG4.Controls.Add(Me.lblECLStage)
        Me.gcBondPG4.Controls.Add(Me.CmbECLStage)
        Me.gcBondPG4.Controls.Add(Me.lblStECLRating)
        Me.gcBondPG4.Controls.Add(Me.CmbStECLRating)
        Me.gcBondPG4.Controls.Add(Me.BtnBNDRefresh)
        Me.gcBondPG4.Controls.Add(Me.CmbBndRatingAgency)
        Me.gcBondPG4.Controls.Add(Me.lblBndRatingAgency)
        Me.gcBondPG4.Dock = System.Windows.Forms.DockStyle.Top
        Me.gcBondPG4.Location = New System.Drawing.Point(0, 0)
        Me.gcBondPG4.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.gcBondPG4.Name = "gcBondPG4"
        Me.gcBondPG4.Size = New System.Drawing.Size(925, 182)
        Me.gcBondPG4.TabIndex = 66
        Me.gcBondPG4.Text = "gcBondPG4"
        '
        'lblCollateralType
        '
        Me.lblCollateralType.Location = New System.Drawing.Point(66, 140)
        Me.lblCollateralType.Margin = New System.Windows.Forms.Padding(4)
        Me.lblCollateralType.Name = "lblCollateralType"
        Me.lblCollateralType.Size = New System.Drawing.Size(95, 16)
        Me.lblCollateralType.TabIndex = 73
        Me.lblCollateralType.Text = "lblCollateralType"
        '
        'CmbCollateralType
        '
        Me.CmbCollateralType.Location = New System.Drawing.Point(255, 135)
        Me.CmbCollateralType.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbCollateralType.Name = "CmbCollateralType"
        Me.CmbCollateralType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCollateralType.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCollateralType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbCollateralType.Properties.DropDownRows = 8
        Me.CmbCollateralType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbCollateralType.Properties.HotTrackItems = False
        Me.CmbCollateralType.Properties.NullText = ""
        Me.CmbCollateralType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbCollateralType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbCollateralType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCollateralType.Size = New System.Drawing.Size(175, 22)
        Me.CmbCollateralType.TabIndex = 72
        ConditionValidationRule88.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule88.ErrorText = "This value is not valid"
        Me.dvpBndP4.SetValidationRule(Me.CmbCollateralType, ConditionValidationRule88)
        '
        'lblECLStage
        '
        Me.lblECLStage.Location = New System.Drawing.Point(66, 112)
        Me.lblECLStage.Margin = New System.Windows.Forms.Padding(4)
        Me.lblECLStage.Name = "lblECLStage"
        Me.lblECLStage.Size = New System.Drawing.Size(67, 16)
        Me.lblECLStage.TabIndex = 71
        Me.lblECLStage.Text = "lblECLStage"
        '
        'CmbECLStage
        '
        Me.CmbECLStage.Location = New System.Drawing.Point(255, 103)
        Me.CmbECLStage.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbECLStage.Name = "CmbECLStage"
        Me.CmbECLStage.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbECLStage.Properties.Appearance.Options.UseBackColor = True
        Me.CmbECLStage.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbECLStage.Properties.DropDownRows = 3
        Me.CmbECLStage.Size = New System.Drawing.Size(175, 22)
        Me.CmbECLStage.TabIndex = 66
        ConditionValidationRule89.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule89.ErrorText = "This value is not valid"
        Me.dvpBndP4.SetValidationRule(Me.CmbECLStage, ConditionValidationRule89)
        '
        'lblStECLRating
        '
        Me.lblStECLRating.Location = New System.Drawing.Point(66, 76)
        Me.lblStECLRating.Margin = New System.Windows.Forms.Padding(4)
        Me.lblStECLRating.Name = "lblStECLRating"
        Me.lblStECLRating.Size = New System.Drawing.Size(82, 16)
        Me.lblStECLRating.TabIndex = 69
        Me.lblStECLRating.Text = "lblStECLRating"
        '
        'CmbStECLRating
        '
        Me.CmbStECLRating.Location = New System.Drawing.Point(255, 71)
        Me.CmbStECLRating.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbStECLRating.Name = "CmbStECLRating"
        Me.CmbStECLRating.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbStECLRating.Properties.Appearance.Options.UseBackColor = True
        Me.CmbStECLRating.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbStECLRating.Properties.DropDownRows = 8
        Me.CmbStECLRating.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbStECLRating.Properties.HotTrackItems = False
        Me.CmbStECLRating.Properties.NullText = ""
        Me.CmbStECLRating.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbStECLRating.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbStECLRating.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbStECLRating.Size = New System.Drawing.Size(175, 22)
        Me.CmbStECLRating.TabIndex = 65
        ConditionValidationRule90.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule90.ErrorText = "This value is not valid"
        Me.dvpBndP4.SetValidationRule(Me.CmbStECLRating, ConditionValidationRule90)
        '
        'BtnBNDRefresh
        '
        Me.BtnBNDRefresh.ImageOptions.Image = CType(resources.GetObject("BtnBNDRefresh.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnBNDRefresh.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnBNDRefresh.Location = New System.Drawing.Point(752, 43)
        Me.BtnBNDRefresh.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnBNDRefresh.Name = "BtnBNDRefresh"
        Me.BtnBNDRefresh.Size = New System.Drawing.Size(94, 74)
        ToolTipTitleItem4.Text = "Search" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Click To Search and List Price Data By Selected Date Range."
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.BtnBNDRefresh.SuperTip = SuperToolTip4
        Me.BtnBNDRefresh.TabIndex = 67
    End Sub
End Class
