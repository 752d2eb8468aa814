Partial Class FormStockWizard
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart16()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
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
        '
        'lblIRSIDSource
        '
        Me.lblIRSIDSource.Margin = New System.Windows.Forms.Padding(4)
        Me.lblIRSIDSource.Name = "lblIRSIDSource"
        Me.lblIRSIDSource.Size = New System.Drawing.Size(85, 16)
        Me.lblIRSIDSource.TabIndex = 54
        Me.lblIRSIDSource.Text = "lblIRSIDSource"
        '
        'lblIRSAccType
        '
        Me.lblIRSAccType.Location = New System.Drawing.Point(15, 155)
        Me.lblIRSAccType.Margin = New System.Windows.Forms.Padding(4)
        Me.lblIRSAccType.Name = "lblIRSAccType"
        Me.lblIRSAccType.Size = New System.Drawing.Size(81, 16)
        Me.lblIRSAccType.TabIndex = 24
        Me.lblIRSAccType.Text = "lblIRSAccType"
        '
        'cmbIRSIssuerCode
        '
        Me.cmbIRSIssuerCode.Location = New System.Drawing.Point(569, 208)
        Me.cmbIRSIssuerCode.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbIRSIssuerCode.Name = "cmbIRSIssuerCode"
        Me.cmbIRSIssuerCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbIRSIssuerCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbIRSIssuerCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close)})
        Me.cmbIRSIssuerCode.Properties.DropDownRows = 8
        Me.cmbIRSIssuerCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbIRSIssuerCode.Properties.HotTrackItems = False
        Me.cmbIRSIssuerCode.Properties.NullText = ""
        Me.cmbIRSIssuerCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbIRSIssuerCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbIRSIssuerCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbIRSIssuerCode.Size = New System.Drawing.Size(175, 22)
        Me.cmbIRSIssuerCode.TabIndex = 24
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpIRS.SetValidationRule(Me.cmbIRSIssuerCode, ConditionValidationRule3)
        '
        'cmbIRSCPCode
        '
        Me.cmbIRSCPCode.Location = New System.Drawing.Point(161, 33)
        Me.cmbIRSCPCode.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbIRSCPCode.Name = "cmbIRSCPCode"
        Me.cmbIRSCPCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbIRSCPCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbIRSCPCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close)})
        Me.cmbIRSCPCode.Properties.DropDownRows = 8
        Me.cmbIRSCPCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbIRSCPCode.Properties.HotTrackItems = False
        Me.cmbIRSCPCode.Properties.NullText = ""
        Me.cmbIRSCPCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbIRSCPCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbIRSCPCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbIRSCPCode.Size = New System.Drawing.Size(175, 22)
        Me.cmbIRSCPCode.TabIndex = 7
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpIRS.SetValidationRule(Me.cmbIRSCPCode, ConditionValidationRule4)
        '
        'lblIRSIssuerCode
        '
        Me.lblIRSIssuerCode.Location = New System.Drawing.Point(424, 212)
        Me.lblIRSIssuerCode.Margin = New System.Windows.Forms.Padding(4)
        Me.lblIRSIssuerCode.Name = "lblIRSIssuerCode"
        Me.lblIRSIssuerCode.Size = New System.Drawing.Size(97, 16)
        Me.lblIRSIssuerCode.TabIndex = 52
        Me.lblIRSIssuerCode.Text = "lblIRSIssuerCode"
        '
        'cmbIRSAssetClass
        '
        Me.cmbIRSAssetClass.Location = New System.Drawing.Point(161, 63)
        Me.cmbIRSAssetClass.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbIRSAssetClass.Name = "cmbIRSAssetClass"
        Me.cmbIRSAssetClass.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbIRSAssetClass.Properties.Appearance.Options.UseBackColor = True
        Me.cmbIRSAssetClass.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close)})
        Me.cmbIRSAssetClass.Properties.DropDownRows = 8
        Me.cmbIRSAssetClass.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbIRSAssetClass.Properties.HotTrackItems = False
        Me.cmbIRSAssetClass.Properties.NullText = ""
        Me.cmbIRSAssetClass.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbIRSAssetClass.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbIRSAssetClass.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbIRSAssetClass.Size = New System.Drawing.Size(175, 22)
        Me.cmbIRSAssetClass.TabIndex = 8
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpIRS.SetValidationRule(Me.cmbIRSAssetClass, ConditionValidationRule5)
        '
        'cmbIRSDeclare
        '
        Me.cmbIRSDeclare.Location = New System.Drawing.Point(569, 180)
        Me.cmbIRSDeclare.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbIRSDeclare.Name = "cmbIRSDeclare"
        Me.cmbIRSDeclare.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbIRSDeclare.Properties.Appearance.Options.UseBackColor = True
        Me.cmbIRSDeclare.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cmbIRSDeclare.Size = New System.Drawing.Size(175, 22)
        Me.cmbIRSDeclare.TabIndex = 23
        '
        'lblIRSStockCycle
        '
        Me.lblIRSStockCycle.Location = New System.Drawing.Point(15, 298)
        Me.lblIRSStockCycle.Margin = New System.Windows.Forms.Padding(4)
        Me.lblIRSStockCycle.Name = "lblIRSStockCycle"
        Me.lblIRSStockCycle.Size = New System.Drawing.Size(94, 16)
        Me.lblIRSStockCycle.TabIndex = 36
        Me.lblIRSStockCycle.Text = "lblIRSStockCycle"
        '
        'cmbIRSAccType
        '
        Me.cmbIRSAccType.Location = New System.Drawing.Point(161, 151)
        Me.cmbIRSAccType.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbIRSAccType.Name = "cmbIRSAccType"
        Me.cmbIRSAccType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbIRSAccType.Properties.Appearance.Options.UseBackColor = True
        Me.cmbIRSAccType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbIRSAccType.Properties.DropDownRows = 8
        Me.cmbIRSAccType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbIRSAccType.Properties.HotTrackItems = False
        Me.cmbIRSAccType.Properties.NullText = ""
        Me.cmbIRSAccType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbIRSAccType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbIRSAccType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbIRSAccType.Size = New System.Drawing.Size(175, 22)
        Me.cmbIRSAccType.TabIndex = 11
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpIRS.SetValidationRule(Me.cmbIRSAccType, ConditionValidationRule6)
        '
        'lblIRSDeclare
        '
        Me.lblIRSDeclare.Location = New System.Drawing.Point(424, 183)
        Me.lblIRSDeclare.Margin = New System.Windows.Forms.Padding(4)
        Me.lblIRSDeclare.Name = "lblIRSDeclare"
        Me.lblIRSDeclare.Size = New System.Drawing.Size(76, 16)
        Me.lblIRSDeclare.TabIndex = 50
        Me.lblIRSDeclare.Text = "lblIRSDeclare"
        '
        'lblIRSCountryID
        '
        Me.lblIRSCountryID.Location = New System.Drawing.Point(15, 186)
        Me.lblIRSCountryID.Margin = New System.Windows.Forms.Padding(4)
        Me.lblIRSCountryID.Name = "lblIRSCountryID"
        Me.lblIRSCountryID.Size = New System.Drawing.Size(89, 16)
        Me.lblIRSCountryID.TabIndex = 28
        Me.lblIRSCountryID.Text = "lblIRSCountryID"
        '
        'txtIRSISINCode
        '
        Me.txtIRSISINCode.Location = New System.Drawing.Point(569, 150)
        Me.txtIRSISINCode.Margin = New System.Windows.Forms.Padding(4)
        Me.txtIRSISINCode.Name = "txtIRSISINCode"
        Me.txtIRSISINCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtIRSISINCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtIRSISINCode.Size = New System.Drawing.Size(173, 22)
        Me.txtIRSISINCode.TabIndex = 22
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.dvpIRS.SetValidationRule(Me.txtIRSISINCode, ConditionValidationRule7)
        '
        'lblIRSStockCurrency
        '
        Me.lblIRSStockCurrency.Location = New System.Drawing.Point(15, 212)
        Me.lblIRSStockCurrency.Margin = New System.Windows.Forms.Padding(4)
        Me.lblIRSStockCurrency.Name = "lblIRSStockCurrency"
        Me.lblIRSStockCurrency.Size = New System.Drawing.Size(115, 16)
        Me.lblIRSStockCurrency.TabIndex = 29
        Me.lblIRSStockCurrency.Text = "lblIRSStockCurrency"
        '
        'lblIRSISINCode
        '
        Me.lblIRSISINCode.Location = New System.Drawing.Point(424, 154)
        Me.lblIRSISINCode.Margin = New System.Windows.Forms.Padding(4)
        Me.lblIRSISINCode.Name = "lblIRSISINCode"
        Me.lblIRSISINCode.Size = New System.Drawing.Size(86, 16)
        Me.lblIRSISINCode.TabIndex = 48
        Me.lblIRSISINCode.Text = "lblIRSISINCode"
        '
        'lblIRSExchange
        '
        Me.lblIRSExchange.Location = New System.Drawing.Point(15, 241)
        Me.lblIRSExchange.Margin = New System.Windows.Forms.Padding(4)
        Me.lblIRSExchange.Name = "lblIRSExchange"
        Me.lblIRSExchange.Size = New System.Drawing.Size(87, 16)
        Me.lblIRSExchange.TabIndex = 30
        Me.lblIRSExchange.Text = "lblIRSExchange"
        '
        'lblIRSRebatableRate
        '
        Me.lblIRSRebatableRate.Location = New System.Drawing.Point(424, 124)
        Me.lblIRSRebatableRate.Margin = New System.Windows.Forms.Padding(4)
        Me.lblIRSRebatableRate.Name = "lblIRSRebatableRate"
        Me.lblIRSRebatableRate.Size = New System.Drawing.Size(116, 16)
        Me.lblIRSRebatableRate.TabIndex = 47
        Me.lblIRSRebatableRate.Text = "lblIRSRebatableRate"
        '
        'cmbIRSCountryID
        '
        Me.cmbIRSCountryID.Location = New System.Drawing.Point(161, 181)
        Me.cmbIRSCountryID.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbIRSCountryID.Name = "cmbIRSCountryID"
        Me.cmbIRSCountryID.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbIRSCountryID.Properties.Appearance.Options.UseBackColor = True
        Me.cmbIRSCountryID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close)})
        Me.cmbIRSCountryID.Properties.DropDownRows = 8
        Me.cmbIRSCountryID.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbIRSCountryID.Properties.HotTrackItems = False
        Me.cmbIRSCountryID.Properties.NullText = ""
        Me.cmbIRSCountryID.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbIRSCountryID.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbIRSCountryID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbIRSCountryID.Size = New System.Drawing.Size(175, 22)
        Me.cmbIRSCountryID.TabIndex = 12
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        Me.dvpIRS.SetValidationRule(Me.cmbIRSCountryID, ConditionValidationRule8)
        '
        'calcIRSRebatableRate
        '
        Me.calcIRSRebatableRate.Location = New System.Drawing.Point(569, 122)
        Me.calcIRSRebatableRate.Margin = New System.Windows.Forms.Padding(4)
        Me.calcIRSRebatableRate.Name = "calcIRSRebatableRate"
        Me.calcIRSRebatableRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcIRSRebatableRate.Properties.Appearance.Options.UseBackColor = True
        Me.calcIRSRebatableRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.calcIRSRebatableRate.Size = New System.Drawing.Size(200, 22)
        Me.calcIRSRebatableRate.TabIndex = 21
        '
        'cmbIRSStockCurrency
        '
        Me.cmbIRSStockCurrency.Location = New System.Drawing.Point(161, 209)
        Me.cmbIRSStockCurrency.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbIRSStockCurrency.Name = "cmbIRSStockCurrency"
        Me.cmbIRSStockCurrency.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbIRSStockCurrency.Properties.Appearance.Options.UseBackColor = True
        Me.cmbIRSStockCurrency.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close)})
        Me.cmbIRSStockCurrency.Properties.DropDownRows = 8
        Me.cmbIRSStockCurrency.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbIRSStockCurrency.Properties.HotTrackItems = False
        Me.cmbIRSStockCurrency.Properties.NullText = ""
        Me.cmbIRSStockCurrency.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbIRSStockCurrency.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbIRSStockCurrency.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbIRSStockCurrency.Size = New System.Drawing.Size(175, 22)
        Me.cmbIRSStockCurrency.TabIndex = 13
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = "This value is not valid"
        Me.dvpIRS.SetValidationRule(Me.cmbIRSStockCurrency, ConditionValidationRule9)
        '
        'cmbIRSRebatableFlag
        '
        Me.cmbIRSRebatableFlag.Location = New System.Drawing.Point(569, 91)
        Me.cmbIRSRebatableFlag.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbIRSRebatableFlag.Name = "cmbIRSRebatableFlag"
        Me.cmbIRSRebatableFlag.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbIRSRebatableFlag.Properties.Appearance.Options.UseBackColor = True
        Me.cmbIRSRebatableFlag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cmbIRSRebatableFlag.Size = New System.Drawing.Size(175, 22)
        Me.cmbIRSRebatableFlag.TabIndex = 20
        ConditionValidationRule10.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule10.ErrorText = "This value is not valid"
        Me.dvpIRS.SetValidationRule(Me.cmbIRSRebatableFlag, ConditionValidationRule10)
        '
        'cmbIRSExchange
        '
        Me.cmbIRSExchange.Location = New System.Drawing.Point(161, 239)
        Me.cmbIRSExchange.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbIRSExchange.Name = "cmbIRSExchange"
        Me.cmbIRSExchange.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbIRSExchange.Properties.Appearance.Options.UseBackColor = True
        Me.cmbIRSExchange.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close)})
        Me.cmbIRSExchange.Properties.DropDownRows = 8
        Me.cmbIRSExchange.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbIRSExchange.Properties.HotTrackItems = False
        Me.cmbIRSExchange.Properties.NullText = ""
        Me.cmbIRSExchange.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbIRSExchange.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbIRSExchange.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbIRSExchange.Size = New System.Drawing.Size(175, 22)
        Me.cmbIRSExchange.TabIndex = 14
        ConditionValidationRule11.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule11.ErrorText = "This value is not valid"
        Me.dvpIRS.SetValidationRule(Me.cmbIRSExchange, ConditionValidationRule11)
        '
        'lblIRSRebatableFlag
        '
        Me.lblIRSRebatableFlag.Location = New System.Drawing.Point(424, 95)
        Me.lblIRSRebatableFlag.Margin = New System.Windows.Forms.Padding(4)
        Me.lblIRSRebatableFlag.Name = "lblIRSRebatableFlag"
        Me.lblIRSRebatableFlag.Size = New System.Drawing.Size(114, 16)
        Me.lblIRSRebatableFlag.TabIndex = 44
        Me.lblIRSRebatableFlag.Text = "lblIRSRebatableFlag"
        '
        'lblIRSFixingTenor
        '
        Me.lblIRSFixingTenor.Location = New System.Drawing.Point(15, 271)
        Me.lblIRSFixingTenor.Margin = New System.Windows.Forms.Padding(4)
        Me.lblIRSFixingTenor.Name = "lblIRSFixingTenor"
        Me.lblIRSFixingTenor.Size = New System.Drawing.Size(100, 16)
        Me.lblIRSFixingTenor.TabIndex = 34
        Me.lblIRSFixingTenor.Text = "lblIRSFixingTenor"
        '
        'lblIRSMultiplier
        '
        Me.lblIRSMultiplier.Location = New System.Drawing.Point(424, 65)
        Me.lblIRSMultiplier.Margin = New System.Windows.Forms.Padding(4)
        Me.lblIRSMultiplier.Name = "lblIRSMultiplier"
        Me.lblIRSMultiplier.Size = New System.Drawing.Size(85, 16)
        Me.lblIRSMultiplier.TabIndex = 43
        Me.lblIRSMultiplier.Text = "lblIRSMultiplier"
        '
        'calcIRSMultiplier
        '
        Me.calcIRSMultiplier.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.calcIRSMultiplier.Location = New System.Drawing.Point(569, 62)
        Me.calcIRSMultiplier.Margin = New System.Windows.Forms.Padding(4)
        Me.calcIRSMultiplier.Name = "calcIRSMultiplier"
        Me.calcIRSMultiplier.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcIRSMultiplier.Properties.Appearance.Options.UseBackColor = True
        Me.calcIRSMultiplier.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.calcIRSMultiplier.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.calcIRSMultiplier.Properties.MaskSettings.Set("mask", "n10")
        Me.calcIRSMultiplier.Size = New System.Drawing.Size(200, 22)
        Me.calcIRSMultiplier.TabIndex = 19
        '
        'cmbIRSIslamicFlag
        '
        Me.cmbIRSIslamicFlag.Location = New System.Drawing.Point(569, 31)
        Me.cmbIRSIslamicFlag.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbIRSIslamicFlag.Name = "cmbIRSIslamicFlag"
        Me.cmbIRSIslamicFlag.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbIRSIslamicFlag.Properties.Appearance.Options.UseBackColor = True
        Me.cmbIRSIslamicFlag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cmbIRSIslamicFlag.Size = New System.Drawing.Size(175, 22)
        Me.cmbIRSIslamicFlag.TabIndex = 18
        ConditionValidationRule12.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule12.ErrorText = "This value is not valid"
        Me.dvpIRS.SetValidationRule(Me.cmbIRSIslamicFlag, ConditionValidationRule12)
        '
        'lblIRSListed
        '
        Me.lblIRSListed.Location = New System.Drawing.Point(424, 7)
        Me.lblIRSListed.Margin = New System.Windows.Forms.Padding(4)
        Me.lblIRSListed.Name = "lblIRSListed"
        Me.lblIRSListed.Size = New System.Drawing.Size(66, 16)
        Me.lblIRSListed.TabIndex = 38
        Me.lblIRSListed.Text = "lblIRSListed"
        '
        'lblIRSIslamicFlag
        '
        Me.lblIRSIslamicFlag.Location = New System.Drawing.Point(424, 36)
        Me.lblIRSIslamicFlag.Margin = New System.Windows.Forms.Padding(4)
        Me.lblIRSIslamicFlag.Name = "lblIRSIslamicFlag"
        Me.lblIRSIslamicFlag.Size = New System.Drawing.Size(97, 16)
        Me.lblIRSIslamicFlag.TabIndex = 40
        Me.lblIRSIslamicFlag.Text = "lblIRSIslamicFlag"
        '
        'cmbIRSListed
        '
        Me.cmbIRSListed.Location = New System.Drawing.Point(569, 4)
        Me.cmbIRSListed.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbIRSListed.Name = "cmbIRSListed"
        Me.cmbIRSListed.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbIRSListed.Properties.Appearance.Options.UseBackColor = True
        Me.cmbIRSListed.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cmbIRSListed.Size = New System.Drawing.Size(175, 22)
        Me.cmbIRSListed.TabIndex = 17
        ConditionValidationRule13.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule13.ErrorText = "This value is not valid"
        Me.dvpIRS.SetValidationRule(Me.cmbIRSListed, ConditionValidationRule13)
        '
        'pcIRSCurrPair
        '
        Me.pcIRSCurrPair.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcIRSCurrPair.Controls.Add(Me.cmbIRSCurrPair)
        Me.pcIRSCurrPair.Controls.Add(Me.lblIRSCurrPair)
        Me.pcIRSCurrPair.Controls.Add(Me.lblIRSRoundCurr)
        Me.pcIRSCurrPair.Controls.Add(Me.cmbIRSRoundCurr)
        Me.pcIRSCurrPair.Location = New System.Drawing.Point(56, 151)
        Me.pcIRSCurrPair.Margin = New System.Windows.Forms.Padding(4)
        Me.pcIRSCurrPair.Name = "pcIRSCurrPair"
        Me.pcIRSCurrPair.Size = New System.Drawing.Size(373, 62)
        Me.pcIRSCurrPair.TabIndex = 3
        '
        'cmbIRSCurrPair
        '
        Me.cmbIRSCurrPair.Location = New System.Drawing.Point(161, 4)
        Me.cmbIRSCurrPair.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbIRSCurrPair.Name = "cmbIRSCurrPair"
        Me.cmbIRSCurrPair.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbIRSCurrPair.Properties.Appearance.Options.UseBackColor = True
        Me.cmbIRSCurrPair.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close)})
        Me.cmbIRSCurrPair.Properties.DropDownRows = 8
        Me.cmbIRSCurrPair.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbIRSCurrPair.Properties.HotTrackItems = False
        Me.cmbIRSCurrPair.Properties.NullText = ""
        Me.cmbIRSCurrPair.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbIRSCurrPair.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbIRSCurrPair.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbIRSCurrPair.Size = New System.Drawing.Size(175, 22)
        Me.cmbIRSCurrPair.TabIndex = 4
        '
        'lblIRSCurrPair
        '
        Me.lblIRSCurrPair.Location = New System.Drawing.Point(15, 7)
        Me.lblIRSCurrPair.Margin = New System.Windows.Forms.Padding(4)
        Me.lblIRSCurrPair.Name = "lblIRSCurrPair"
        Me.lblIRSCurrPair.Size = New System.Drawing.Size(80, 16)
        Me.lblIRSCurrPair.TabIndex = 16
        Me.lblIRSCurrPair.Text = "lblIRSCurrPair"
        '
        'lblIRSRoundCurr
        '
        Me.lblIRSRoundCurr.Location = New System.Drawing.Point(15, 38)
        Me.lblIRSRoundCurr.Margin = New System.Windows.Forms.Padding(4)
        Me.lblIRSRoundCurr.Name = "lblIRSRoundCurr"
        Me.lblIRSRoundCurr.Size = New System.Drawing.Size(94, 16)
        Me.lblIRSRoundCurr.TabIndex = 18
        Me.lblIRSRoundCurr.Text = "lblIRSRoundCurr"
        '
        'cmbIRSRoundCurr
        '
        Me.cmbIRSRoundCurr.Location = New System.Drawing.Point(161, 34)
        Me.cmbIRSRoundCurr.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbIRSRoundCurr.Name = "cmbIRSRoundCurr"
        Me.cmbIRSRoundCurr.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbIRSRoundCurr.Properties.Appearance.Options.UseBackColor = True
        Me.cmbIRSRoundCurr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close)})
        Me.cmbIRSRoundCurr.Properties.DropDownRows = 8
        Me.cmbIRSRoundCurr.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbIRSRoundCurr.Properties.HotTrackItems = False
        Me.cmbIRSRoundCurr.Properties.NullText = ""
        Me.cmbIRSRoundCurr.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbIRSRoundCurr.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbIRSRoundCurr.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbIRSRoundCurr.Size = New System.Drawing.Size(175, 22)
        Me.cmbIRSRoundCurr.TabIndex = 5
        '
        'lblIRSStockDesc
        '
        Me.lblIRSStockDesc.Location = New System.Drawing.Point(71, 129)
        Me.lblIRSStockDesc.Margin = New System.Windows.Forms.Padding(4)
        Me.lblIRSStockDesc.Name = "lblIRSStockDesc"
        Me.lblIRSStockDesc.Size = New System.Drawing.Size(91, 16)
        Me.lblIRSStockDesc.TabIndex = 15
        Me.lblIRSStockDesc.Text = "lblIRSStockDesc"
        '
        'lblIRSStockName
        '
        Me.lblIRSStockName.Location = New System.Drawing.Point(71, 98)
        Me.lblIRSStockName.Margin = New System.Windows.Forms.Padding(4)
        Me.lblIRSStockName.Name = "lblIRSStockName"
        Me.lblIRSStockName.Size = New System.Drawing.Size(97, 16)
        Me.lblIRSStockName.TabIndex = 14
        Me.lblIRSStockName.Text = "lblIRSStockName"
        '
        'txtIRSStockDesc
        '
        Me.txtIRSStockDesc.Location = New System.Drawing.Point(217, 126)
        Me.txtIRSStockDesc.Margin = New System.Windows.Forms.Padding(4)
        Me.txtIRSStockDesc.Name = "txtIRSStockDesc"
        Me.txtIRSStockDesc.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtIRSStockDesc.Properties.Appearance.Options.UseBackColor = True
        Me.txtIRSStockDesc.Properties.MaxLength = 500
        Me.txtIRSStockDesc.Size = New System.Drawing.Size(625, 22)
        Me.txtIRSStockDesc.TabIndex = 2
        ConditionValidationRule14.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule14.ErrorText = "This value is not valid"
        Me.dvpIRS.SetValidationRule(Me.txtIRSStockDesc, ConditionValidationRule14)
        '
        'txtIRSStockName
        '
        Me.txtIRSStockName.Location = New System.Drawing.Point(217, 95)
        Me.txtIRSStockName.Margin = New System.Windows.Forms.Padding(4)
        Me.txtIRSStockName.Name = "txtIRSStockName"
        Me.txtIRSStockName.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtIRSStockName.Properties.Appearance.Options.UseBackColor = True
        Me.txtIRSStockName.Properties.MaxLength = 200
        Me.txtIRSStockName.Size = New System.Drawing.Size(625, 22)
        Me.txtIRSStockName.TabIndex = 1
        ConditionValidationRule15.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule15.ErrorText = "This value is not valid"
        Me.dvpIRS.SetValidationRule(Me.txtIRSStockName, ConditionValidationRule15)
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(289, 71)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(8, 16)
        Me.LabelControl4.TabIndex = 8
        Me.LabelControl4.Text = "*"
        '
        'txtIRSType
        '
        Me.txtIRSType.Location = New System.Drawing.Point(217, 64)
        Me.txtIRSType.Margin = New System.Windows.Forms.Padding(4)
        Me.txtIRSType.Name = "txtIRSType"
        Me.txtIRSType.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.txtIRSType.Properties.Appearance.Options.UseBackColor = True
        Me.txtIRSType.Properties.ReadOnly = True
        Me.txtIRSType.Size = New System.Drawing.Size(68, 22)
        Me.txtIRSType.TabIndex = 21456
        '
        'lblIRSStockCode
        '
        Me.lblIRSStockCode.Location = New System.Drawing.Point(71, 68)
        Me.lblIRSStockCode.Margin = New System.Windows.Forms.Padding(4)
        Me.lblIRSStockCode.Name = "lblIRSStockCode"
        Me.lblIRSStockCode.Size = New System.Drawing.Size(93, 16)
        Me.lblIRSStockCode.TabIndex = 2
        Me.lblIRSStockCode.Text = "lblIRSStockCode"
        '
        'cmbIRSType
        '
        Me.cmbIRSType.Location = New System.Drawing.Point(217, 33)
        Me.cmbIRSType.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbIRSType.Name = "cmbIRSType"
        Me.cmbIRSType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbIRSType.Properties.Appearance.Options.UseBackColor = True
        Me.cmbIRSType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cmbIRSType.Size = New System.Drawing.Size(117, 22)
        Me.cmbIRSType.TabIndex = 0
        ConditionValidationRule16.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule16.ErrorText = "This value is not valid"
        Me.dvpIRS.SetValidationRule(Me.cmbIRSType, ConditionValidationRule16)
        '
        'lblIRSType
        '
        Me.lblIRSType.Location = New System.Drawing.Point(71, 37)
        Me.lblIRSType.Margin = New System.Windows.Forms.Padding(4)
        Me.lblIRSType.Name = "lblIRSType"
        Me.lblIRSType.Size = New System.Drawing.Size(61, 16)
        Me.lblIRSType.TabIndex = 0
        Me.lblIRSType.Text = "lblIRSType"
        '
        'PageProperty
        '
        Me.PageProperty.Controls.Add(Me.gcProMain)
        Me.PageProperty.DescriptionText = ""
        Me.PageProperty.Margin = New System.Windows.Forms.Padding(4)
        Me.PageProperty.Name = "PageProperty"
        Me.PageProperty.Size = New System.Drawing.Size(925, 543)
        Me.PageProperty.Text = "PageProperty"
        '
        'gcProMain
        '
        Me.gcProMain.Controls.Add(Me.lblProInActive)
        Me.gcProMain.Controls.Add(Me.CmbProActive)
        Me.gcProMain.Controls.Add(Me.lblProLocationRating)
        Me.gcProMain.Controls.Add(Me.TxtProLocationRating)
        Me.gcProMain.Controls.Add(Me.lblProLocationCode)
        Me.gcProMain.Controls.Add(Me.TxtProLocationCode)
        Me.gcProMain.Controls.Add(Me.lblProAddress)
        Me.gcProMain.Controls.Add(Me.TxtProAddress)
        Me.gcProMain.Controls.Add(Me.lblProType)
        Me.gcProMain.Controls.Add(Me.CmbProType)
        Me.gcProMain.Controls.Add(Me.lblProCurrency)
        Me.gcProMain.Controls.Add(Me.CmbProCurrency)
        Me.gcProMain.Controls.Add(Me.CmbProCountry)
        Me.gcProMain.Controls.Add(Me.lblProCountry)
        Me.gcProMain.Controls.Add(Me.lblProDesc)
        Me.gcProMain.Controls.Add(Me.TxtProDesc)
        Me.gcProMain.Controls.Add(Me.lblProPropertyName)
        Me.gcProMain.Controls.Add(Me.TxtPropertyName)
        Me.gcProMain.Controls.Add(Me.TxtProStockCode)
        Me.gcProMain.Controls.Add(Me.lblProStockCode)
        Me.gcProMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcProMain.Location = New System.Drawing.Point(0, 0)
        Me.gcProMain.Margin = New System.Windows.Forms.Padding(4)
        Me.gcProMain.Name = "gcProMain"
        Me.gcProMain.Size = New System.Drawing.Size(925, 543)
        Me.gcProMain.TabIndex = 0
        Me.gcProMain.Text = "gcProMain"
        '
        'lblProInActive
        '
        Me.lblProInActive.Location = New System.Drawing.Point(46, 409)
        Me.lblProInActive.Margin = New System.Windows.Forms.Padding(4)
        Me.lblProInActive.Name = "lblProInActive"
        Me.lblProInActive.Size = New System.Drawing.Size(77, 16)
        Me.lblProInActive.TabIndex = 113
        Me.lblProInActive.Text = "lblProInActive"
        '
        'CmbProActive
        '
        Me.CmbProActive.Location = New System.Drawing.Point(200, 405)
        Me.CmbProActive.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbProActive.Name = "CmbProActive"
        Me.CmbProActive.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbProActive.Properties.Appearance.Options.UseBackColor = True
        Me.CmbProActive.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CmbProActive.Properties.Items.AddRange(New Object() {"Active", "Inactive"})
        Me.CmbProActive.Size = New System.Drawing.Size(117, 22)
        Me.CmbProActive.TabIndex = 112
        ConditionValidationRule17.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule17.ErrorText = "This value is not valid"
        Me.dvpProperty.SetValidationRule(Me.CmbProActive, ConditionValidationRule17)
        '
        'lblProLocationRating
        '
        Me.lblProLocationRating.Location = New System.Drawing.Point(46, 377)
        Me.lblProLocationRating.Margin = New System.Windows.Forms.Padding(4)
        Me.lblProLocationRating.Name = "lblProLocationRating"
        Me.lblProLocationRating.Size = New System.Drawing.Size(115, 16)
        Me.lblProLocationRating.TabIndex = 109
        Me.lblProLocationRating.Text = "lblProLocationRating"
        '
        'TxtProLocationRating
        '
        Me.TxtProLocationRating.Location = New System.Drawing.Point(200, 373)
        Me.TxtProLocationRating.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtProLocationRating.Name = "TxtProLocationRating"
        Me.TxtProLocationRating.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
    End Sub


End Class
