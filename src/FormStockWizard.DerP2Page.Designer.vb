Partial Public Class FormStockWizard
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart9()
        Dim ConditionValidationRule97 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule98 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule99 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule100 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule101 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule102 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule103 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule104 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule105 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule106 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule107 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule108 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule109 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule110 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule111 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule112 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule113 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule114 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule115 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule116 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.lblDevIDSource.Margin = New System.Windows.Forms.Padding(4)
        Me.lblDevIDSource.Name = "lblDevIDSource"
        Me.lblDevIDSource.Size = New System.Drawing.Size(86, 16)
        Me.lblDevIDSource.TabIndex = 37
        Me.lblDevIDSource.Text = "lblDevIDSource"
        '
        'CmbDerIDSource
        '
        Me.CmbDerIDSource.Location = New System.Drawing.Point(657, 145)
        Me.CmbDerIDSource.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbDerIDSource.Name = "CmbDerIDSource"
        Me.CmbDerIDSource.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbDerIDSource.Properties.Appearance.Options.UseBackColor = True
        Me.CmbDerIDSource.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbDerIDSource.Properties.DropDownRows = 8
        Me.CmbDerIDSource.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbDerIDSource.Properties.HotTrackItems = False
        Me.CmbDerIDSource.Properties.NullText = ""
        Me.CmbDerIDSource.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbDerIDSource.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbDerIDSource.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbDerIDSource.Size = New System.Drawing.Size(175, 22)
        Me.CmbDerIDSource.TabIndex = 17
        ConditionValidationRule97.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule97.ErrorText = "This value is not valid"
        Me.dvpDerMain.SetValidationRule(Me.CmbDerIDSource, ConditionValidationRule97)
        '
        'lblDevIssuerCode
        '
        Me.lblDevIssuerCode.Location = New System.Drawing.Point(524, 118)
        Me.lblDevIssuerCode.Margin = New System.Windows.Forms.Padding(4)
        Me.lblDevIssuerCode.Name = "lblDevIssuerCode"
        Me.lblDevIssuerCode.Size = New System.Drawing.Size(98, 16)
        Me.lblDevIssuerCode.TabIndex = 35
        Me.lblDevIssuerCode.Text = "lblDevIssuerCode"
        '
        'cmbDerIssuerCode
        '
        Me.cmbDerIssuerCode.Location = New System.Drawing.Point(657, 113)
        Me.cmbDerIssuerCode.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbDerIssuerCode.Name = "cmbDerIssuerCode"
        Me.cmbDerIssuerCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbDerIssuerCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbDerIssuerCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cmbDerIssuerCode.Properties.DropDownRows = 8
        Me.cmbDerIssuerCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbDerIssuerCode.Properties.HotTrackItems = False
        Me.cmbDerIssuerCode.Properties.NullText = ""
        Me.cmbDerIssuerCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbDerIssuerCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbDerIssuerCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbDerIssuerCode.Size = New System.Drawing.Size(175, 22)
        Me.cmbDerIssuerCode.TabIndex = 16
        ConditionValidationRule98.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule98.ErrorText = "This value is not valid"
        Me.dvpDerMain.SetValidationRule(Me.cmbDerIssuerCode, ConditionValidationRule98)
        '
        'CmbDerExchange
        '
        Me.CmbDerExchange.Location = New System.Drawing.Point(271, 273)
        Me.CmbDerExchange.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbDerExchange.Name = "CmbDerExchange"
        Me.CmbDerExchange.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbDerExchange.Properties.Appearance.Options.UseBackColor = True
        Me.CmbDerExchange.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CmbDerExchange.Properties.DropDownRows = 8
        Me.CmbDerExchange.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbDerExchange.Properties.HotTrackItems = False
        Me.CmbDerExchange.Properties.NullText = ""
        Me.CmbDerExchange.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbDerExchange.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbDerExchange.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbDerExchange.Size = New System.Drawing.Size(175, 22)
        Me.CmbDerExchange.TabIndex = 8
        ConditionValidationRule99.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule99.ErrorText = "This value is not valid"
        Me.dvpDerMain.SetValidationRule(Me.CmbDerExchange, ConditionValidationRule99)
        '
        'CmbDerCountryID
        '
        Me.CmbDerCountryID.Location = New System.Drawing.Point(271, 209)
        Me.CmbDerCountryID.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbDerCountryID.Name = "CmbDerCountryID"
        Me.CmbDerCountryID.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbDerCountryID.Properties.Appearance.Options.UseBackColor = True
        Me.CmbDerCountryID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CmbDerCountryID.Properties.DropDownRows = 8
        Me.CmbDerCountryID.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbDerCountryID.Properties.HotTrackItems = False
        Me.CmbDerCountryID.Properties.NullText = ""
        Me.CmbDerCountryID.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbDerCountryID.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbDerCountryID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbDerCountryID.Size = New System.Drawing.Size(175, 22)
        Me.CmbDerCountryID.TabIndex = 6
        ConditionValidationRule100.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule100.ErrorText = "This value is not valid"
        Me.dvpDerMain.SetValidationRule(Me.CmbDerCountryID, ConditionValidationRule100)
        '
        'CmbDerAccType
        '
        Me.CmbDerAccType.Location = New System.Drawing.Point(271, 177)
        Me.CmbDerAccType.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbDerAccType.Name = "CmbDerAccType"
        Me.CmbDerAccType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbDerAccType.Properties.Appearance.Options.UseBackColor = True
        Me.CmbDerAccType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CmbDerAccType.Properties.DropDownRows = 8
        Me.CmbDerAccType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbDerAccType.Properties.HotTrackItems = False
        Me.CmbDerAccType.Properties.NullText = ""
        Me.CmbDerAccType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbDerAccType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbDerAccType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbDerAccType.Size = New System.Drawing.Size(175, 22)
        Me.CmbDerAccType.TabIndex = 5
        ConditionValidationRule101.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule101.ErrorText = "This value is not valid"
        Me.dvpDerMain.SetValidationRule(Me.CmbDerAccType, ConditionValidationRule101)
        '
        'CmbDerAssetClass
        '
        Me.CmbDerAssetClass.Location = New System.Drawing.Point(271, 84)
        Me.CmbDerAssetClass.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbDerAssetClass.Name = "CmbDerAssetClass"
        Me.CmbDerAssetClass.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbDerAssetClass.Properties.Appearance.Options.UseBackColor = True
        Me.CmbDerAssetClass.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CmbDerAssetClass.Properties.DropDownRows = 8
        Me.CmbDerAssetClass.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbDerAssetClass.Properties.HotTrackItems = False
        Me.CmbDerAssetClass.Properties.NullText = ""
        Me.CmbDerAssetClass.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbDerAssetClass.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbDerAssetClass.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbDerAssetClass.Size = New System.Drawing.Size(175, 22)
        Me.CmbDerAssetClass.TabIndex = 2
        ConditionValidationRule102.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule102.ErrorText = "This value is not valid"
        Me.dvpDerMain.SetValidationRule(Me.CmbDerAssetClass, ConditionValidationRule102)
        '
        'calDerRebatableRate
        '
        Me.calDerRebatableRate.Location = New System.Drawing.Point(657, 52)
        Me.calDerRebatableRate.Margin = New System.Windows.Forms.Padding(4)
        Me.calDerRebatableRate.Name = "calDerRebatableRate"
        Me.calDerRebatableRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calDerRebatableRate.Properties.Appearance.Options.UseBackColor = True
        Me.calDerRebatableRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calDerRebatableRate.Size = New System.Drawing.Size(175, 22)
        Me.calDerRebatableRate.TabIndex = 14
        ConditionValidationRule103.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule103.ErrorText = "This value is not valid"
        Me.dvpDerMain.SetValidationRule(Me.calDerRebatableRate, ConditionValidationRule103)
        '
        'lblDevRebatableRate
        '
        Me.lblDevRebatableRate.Location = New System.Drawing.Point(524, 54)
        Me.lblDevRebatableRate.Margin = New System.Windows.Forms.Padding(4)
        Me.lblDevRebatableRate.Name = "lblDevRebatableRate"
        Me.lblDevRebatableRate.Size = New System.Drawing.Size(117, 16)
        Me.lblDevRebatableRate.TabIndex = 33
        Me.lblDevRebatableRate.Text = "lblDevRebatableRate"
        '
        'CmbDerRebatableFlag
        '
        Me.CmbDerRebatableFlag.Location = New System.Drawing.Point(271, 433)
        Me.CmbDerRebatableFlag.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbDerRebatableFlag.Name = "CmbDerRebatableFlag"
        Me.CmbDerRebatableFlag.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbDerRebatableFlag.Properties.Appearance.Options.UseBackColor = True
        Me.CmbDerRebatableFlag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbDerRebatableFlag.Size = New System.Drawing.Size(146, 22)
        Me.CmbDerRebatableFlag.TabIndex = 13
        ConditionValidationRule104.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule104.ErrorText = "This value is not valid"
        Me.dvpDerMain.SetValidationRule(Me.CmbDerRebatableFlag, ConditionValidationRule104)
        '
        'lblDevRebatableFlag
        '
        Me.lblDevRebatableFlag.Location = New System.Drawing.Point(90, 438)
        Me.lblDevRebatableFlag.Margin = New System.Windows.Forms.Padding(4)
        Me.lblDevRebatableFlag.Name = "lblDevRebatableFlag"
        Me.lblDevRebatableFlag.Size = New System.Drawing.Size(115, 16)
        Me.lblDevRebatableFlag.TabIndex = 32
        Me.lblDevRebatableFlag.Text = "lblDevRebatableFlag"
        '
        'CmbDerType
        '
        Me.CmbDerType.Location = New System.Drawing.Point(271, 52)
        Me.CmbDerType.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbDerType.Name = "CmbDerType"
        Me.CmbDerType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbDerType.Properties.Appearance.Options.UseBackColor = True
        Me.CmbDerType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CmbDerType.Properties.DropDownRows = 8
        Me.CmbDerType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbDerType.Properties.HotTrackItems = False
        Me.CmbDerType.Properties.NullText = ""
        Me.CmbDerType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbDerType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbDerType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbDerType.Size = New System.Drawing.Size(175, 22)
        Me.CmbDerType.TabIndex = 1
        ConditionValidationRule105.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule105.ErrorText = "This value is not valid"
        Me.dvpDerMain.SetValidationRule(Me.CmbDerType, ConditionValidationRule105)
        '
        'CmbDerCurCode
        '
        Me.CmbDerCurCode.Location = New System.Drawing.Point(271, 241)
        Me.CmbDerCurCode.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbDerCurCode.Name = "CmbDerCurCode"
        Me.CmbDerCurCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbDerCurCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbDerCurCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CmbDerCurCode.Properties.DropDownRows = 8
        Me.CmbDerCurCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbDerCurCode.Properties.HotTrackItems = False
        Me.CmbDerCurCode.Properties.NullText = ""
        Me.CmbDerCurCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbDerCurCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbDerCurCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbDerCurCode.Size = New System.Drawing.Size(175, 22)
        Me.CmbDerCurCode.TabIndex = 7
        ConditionValidationRule106.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule106.ErrorText = "This value is not valid"
        Me.dvpDerMain.SetValidationRule(Me.CmbDerCurCode, ConditionValidationRule106)
        '
        'CmbDerCPCode
        '
        Me.CmbDerCPCode.Location = New System.Drawing.Point(271, 305)
        Me.CmbDerCPCode.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbDerCPCode.Name = "CmbDerCPCode"
        Me.CmbDerCPCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbDerCPCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbDerCPCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CmbDerCPCode.Properties.DropDownRows = 8
        Me.CmbDerCPCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbDerCPCode.Properties.HotTrackItems = False
        Me.CmbDerCPCode.Properties.NullText = ""
        Me.CmbDerCPCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbDerCPCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbDerCPCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbDerCPCode.Size = New System.Drawing.Size(175, 22)
        Me.CmbDerCPCode.TabIndex = 9
        ConditionValidationRule107.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule107.ErrorText = "This value is not valid"
        Me.dvpDerMain.SetValidationRule(Me.CmbDerCPCode, ConditionValidationRule107)
        '
        'lblDevISINCode
        '
        Me.lblDevISINCode.Location = New System.Drawing.Point(524, 182)
        Me.lblDevISINCode.Margin = New System.Windows.Forms.Padding(4)
        Me.lblDevISINCode.Name = "lblDevISINCode"
        Me.lblDevISINCode.Size = New System.Drawing.Size(87, 16)
        Me.lblDevISINCode.TabIndex = 34
        Me.lblDevISINCode.Text = "lblDevISINCode"
        '
        'txtDerISINCode
        '
        Me.txtDerISINCode.EditValue = ""
        Me.txtDerISINCode.Location = New System.Drawing.Point(657, 177)
        Me.txtDerISINCode.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDerISINCode.Name = "txtDerISINCode"
        Me.txtDerISINCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtDerISINCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtDerISINCode.Size = New System.Drawing.Size(175, 22)
        Me.txtDerISINCode.TabIndex = 18
        '
        'CmbDerIslamicFlag
        '
        Me.CmbDerIslamicFlag.Location = New System.Drawing.Point(271, 401)
        Me.CmbDerIslamicFlag.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbDerIslamicFlag.Name = "CmbDerIslamicFlag"
        Me.CmbDerIslamicFlag.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbDerIslamicFlag.Properties.Appearance.Options.UseBackColor = True
        Me.CmbDerIslamicFlag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbDerIslamicFlag.Size = New System.Drawing.Size(146, 22)
        Me.CmbDerIslamicFlag.TabIndex = 12
        ConditionValidationRule108.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule108.ErrorText = "This value is not valid"
        Me.dvpDerMain.SetValidationRule(Me.CmbDerIslamicFlag, ConditionValidationRule108)
        '
        'lblDevIslamicFlag
        '
        Me.lblDevIslamicFlag.Location = New System.Drawing.Point(90, 406)
        Me.lblDevIslamicFlag.Margin = New System.Windows.Forms.Padding(4)
        Me.lblDevIslamicFlag.Name = "lblDevIslamicFlag"
        Me.lblDevIslamicFlag.Size = New System.Drawing.Size(98, 16)
        Me.lblDevIslamicFlag.TabIndex = 31
        Me.lblDevIslamicFlag.Text = "lblDevIslamicFlag"
        '
        'lblDevListed
        '
        Me.lblDevListed.Location = New System.Drawing.Point(90, 374)
        Me.lblDevListed.Margin = New System.Windows.Forms.Padding(4)
        Me.lblDevListed.Name = "lblDevListed"
        Me.lblDevListed.Size = New System.Drawing.Size(67, 16)
        Me.lblDevListed.TabIndex = 30
        Me.lblDevListed.Text = "lblDevListed"
        '
        'CmbDerListedFlag
        '
        Me.CmbDerListedFlag.Location = New System.Drawing.Point(271, 369)
        Me.CmbDerListedFlag.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbDerListedFlag.Name = "CmbDerListedFlag"
        Me.CmbDerListedFlag.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbDerListedFlag.Properties.Appearance.Options.UseBackColor = True
        Me.CmbDerListedFlag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbDerListedFlag.Size = New System.Drawing.Size(146, 22)
        Me.CmbDerListedFlag.TabIndex = 11
        ConditionValidationRule109.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule109.ErrorText = "This value is not valid"
        Me.dvpDerMain.SetValidationRule(Me.CmbDerListedFlag, ConditionValidationRule109)
        '
        'lblDevStockCycle
        '
        Me.lblDevStockCycle.Location = New System.Drawing.Point(90, 342)
        Me.lblDevStockCycle.Margin = New System.Windows.Forms.Padding(4)
        Me.lblDevStockCycle.Name = "lblDevStockCycle"
        Me.lblDevStockCycle.Size = New System.Drawing.Size(95, 16)
        Me.lblDevStockCycle.TabIndex = 29
        Me.lblDevStockCycle.Text = "lblDevStockCycle"
        '
        'lblDevCountryID
        '
        Me.lblDevCountryID.Location = New System.Drawing.Point(90, 214)
        Me.lblDevCountryID.Margin = New System.Windows.Forms.Padding(4)
        Me.lblDevCountryID.Name = "lblDevCountryID"
        Me.lblDevCountryID.Size = New System.Drawing.Size(90, 16)
        Me.lblDevCountryID.TabIndex = 24
        Me.lblDevCountryID.Text = "lblDevCountryID"
        '
        'lblDevAssetClass
        '
        Me.lblDevAssetClass.Location = New System.Drawing.Point(90, 87)
        Me.lblDevAssetClass.Margin = New System.Windows.Forms.Padding(4)
        Me.lblDevAssetClass.Name = "lblDevAssetClass"
        Me.lblDevAssetClass.Size = New System.Drawing.Size(95, 16)
        Me.lblDevAssetClass.TabIndex = 22
        Me.lblDevAssetClass.Text = "lblDevAssetClass"
        '
        'lblDevAccountType
        '
        Me.lblDevAccountType.Location = New System.Drawing.Point(90, 182)
        Me.lblDevAccountType.Margin = New System.Windows.Forms.Padding(4)
        Me.lblDevAccountType.Name = "lblDevAccountType"
        Me.lblDevAccountType.Size = New System.Drawing.Size(107, 16)
        Me.lblDevAccountType.TabIndex = 23
        Me.lblDevAccountType.Text = "lblDevAccountType"
        '
        'lblDevExchange
        '
        Me.lblDevExchange.Location = New System.Drawing.Point(90, 278)
        Me.lblDevExchange.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblDevExchange.Name = "lblDevExchange"
        Me.lblDevExchange.Size = New System.Drawing.Size(88, 16)
        Me.lblDevExchange.TabIndex = 26
        Me.lblDevExchange.Text = "lblDevExchange"
        '
        'lblDevType
        '
        Me.lblDevType.Location = New System.Drawing.Point(90, 55)
        Me.lblDevType.Margin = New System.Windows.Forms.Padding(4)
        Me.lblDevType.Name = "lblDevType"
        Me.lblDevType.Size = New System.Drawing.Size(62, 16)
        Me.lblDevType.TabIndex = 21
        Me.lblDevType.Text = "lblDevType"
        '
        'lblDevStockCurrency
        '
        Me.lblDevStockCurrency.Location = New System.Drawing.Point(90, 246)
        Me.lblDevStockCurrency.Margin = New System.Windows.Forms.Padding(4)
        Me.lblDevStockCurrency.Name = "lblDevStockCurrency"
        Me.lblDevStockCurrency.Size = New System.Drawing.Size(116, 16)
        Me.lblDevStockCurrency.TabIndex = 25
        Me.lblDevStockCurrency.Text = "lblDevStockCurrency"
        '
        'lblDevCounterPartyCode
        '
        Me.lblDevCounterPartyCode.Location = New System.Drawing.Point(90, 310)
        Me.lblDevCounterPartyCode.Margin = New System.Windows.Forms.Padding(4)
        Me.lblDevCounterPartyCode.Name = "lblDevCounterPartyCode"
        Me.lblDevCounterPartyCode.Size = New System.Drawing.Size(137, 16)
        Me.lblDevCounterPartyCode.TabIndex = 28
        Me.lblDevCounterPartyCode.Text = "lblDevCounterPartyCode"
        '
        'DerP2
        '
        Me.DerP2.Controls.Add(Me.gcDerP2)
        Me.DerP2.DescriptionText = ""
        Me.DerP2.Margin = New System.Windows.Forms.Padding(4)
        Me.DerP2.Name = "DerP2"
        Me.DerP2.Size = New System.Drawing.Size(925, 543)
        Me.DerP2.Text = "DerP2Text"
        '
        'gcDerP2
        '
        Me.gcDerP2.Controls.Add(Me.CalcMultiplier)
        Me.gcDerP2.Controls.Add(Me.lblDevMultiplier)
        Me.gcDerP2.Controls.Add(Me.ChkAutoGenStockCode)
        Me.gcDerP2.Controls.Add(Me.lblDevDescription)
        Me.gcDerP2.Controls.Add(Me.txtDerDescription)
        Me.gcDerP2.Controls.Add(Me.txtDerStockName)
        Me.gcDerP2.Controls.Add(Me.lblDevStockName)
        Me.gcDerP2.Controls.Add(Me.txtDerStockCode)
        Me.gcDerP2.Controls.Add(Me.lblDevStockCode)
        Me.gcDerP2.Controls.Add(Me.TABType)
        Me.gcDerP2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcDerP2.Location = New System.Drawing.Point(0, 0)
        Me.gcDerP2.Margin = New System.Windows.Forms.Padding(4)
        Me.gcDerP2.Name = "gcDerP2"
        Me.gcDerP2.Size = New System.Drawing.Size(925, 543)
        Me.gcDerP2.TabIndex = 0
        Me.gcDerP2.Text = "gcDerP2"
        '
        'CalcMultiplier
        '
        Me.CalcMultiplier.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.CalcMultiplier.Location = New System.Drawing.Point(197, 140)
        Me.CalcMultiplier.Margin = New System.Windows.Forms.Padding(4)
        Me.CalcMultiplier.Name = "CalcMultiplier"
        Me.CalcMultiplier.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcMultiplier.Properties.Appearance.Options.UseBackColor = True
        Me.CalcMultiplier.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcMultiplier.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcMultiplier.Properties.MaskSettings.Set("mask", "n10")
        Me.CalcMultiplier.Properties.NullText = "1"
        Me.CalcMultiplier.Properties.NullValuePrompt = "Please enter valid value"
        Me.CalcMultiplier.Properties.Precision = 10
        Me.CalcMultiplier.Size = New System.Drawing.Size(175, 22)
        Me.CalcMultiplier.TabIndex = 5
        '
        'lblDevMultiplier
        '
        Me.lblDevMultiplier.Location = New System.Drawing.Point(84, 144)
        Me.lblDevMultiplier.Margin = New System.Windows.Forms.Padding(4)
        Me.lblDevMultiplier.Name = "lblDevMultiplier"
        Me.lblDevMultiplier.Size = New System.Drawing.Size(86, 16)
        Me.lblDevMultiplier.TabIndex = 23
        Me.lblDevMultiplier.Text = "lblDevMultiplier"
        '
        'ChkAutoGenStockCode
        '
        Me.ChkAutoGenStockCode.EditValue = True
        Me.ChkAutoGenStockCode.Location = New System.Drawing.Point(379, 46)
        Me.ChkAutoGenStockCode.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkAutoGenStockCode.Name = "ChkAutoGenStockCode"
        Me.ChkAutoGenStockCode.Properties.Caption = "ChkAutoGenStockCode"
        Me.ChkAutoGenStockCode.Properties.ValueGrayed = True
        Me.ChkAutoGenStockCode.Size = New System.Drawing.Size(196, 21)
        Me.ChkAutoGenStockCode.TabIndex = 2
        '
        'lblDevDescription
        '
        Me.lblDevDescription.Location = New System.Drawing.Point(83, 112)
        Me.lblDevDescription.Margin = New System.Windows.Forms.Padding(4)
        Me.lblDevDescription.Name = "lblDevDescription"
        Me.lblDevDescription.Size = New System.Drawing.Size(97, 16)
        Me.lblDevDescription.TabIndex = 22
        Me.lblDevDescription.Text = "lblDevDescription"
        '
        'txtDerDescription
        '
        Me.txtDerDescription.Location = New System.Drawing.Point(197, 108)
        Me.txtDerDescription.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDerDescription.Name = "txtDerDescription"
        Me.txtDerDescription.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtDerDescription.Properties.Appearance.Options.UseBackColor = True
        Me.txtDerDescription.Properties.MaxLength = 500
        Me.txtDerDescription.Size = New System.Drawing.Size(595, 22)
        Me.txtDerDescription.TabIndex = 4
        ConditionValidationRule110.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule110.ErrorText = "This value is not valid"
        Me.dvpDerCF.SetValidationRule(Me.txtDerDescription, ConditionValidationRule110)
        ConditionValidationRule111.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule111.ErrorText = "This value is not valid"
        Me.dvpDerSP.SetValidationRule(Me.txtDerDescription, ConditionValidationRule111)
        '
        'txtDerStockName
        '
        Me.txtDerStockName.Location = New System.Drawing.Point(197, 76)
        Me.txtDerStockName.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDerStockName.Name = "txtDerStockName"
        Me.txtDerStockName.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtDerStockName.Properties.Appearance.Options.UseBackColor = True
        Me.txtDerStockName.Properties.MaxLength = 200
        Me.txtDerStockName.Size = New System.Drawing.Size(595, 22)
        Me.txtDerStockName.TabIndex = 3
        ConditionValidationRule112.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule112.ErrorText = "This value is not valid"
        Me.dvpDerCF.SetValidationRule(Me.txtDerStockName, ConditionValidationRule112)
        ConditionValidationRule113.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule113.ErrorText = "This value is not valid"
        Me.dvpDerSP.SetValidationRule(Me.txtDerStockName, ConditionValidationRule113)
        '
        'lblDevStockName
        '
        Me.lblDevStockName.Location = New System.Drawing.Point(83, 80)
        Me.lblDevStockName.Margin = New System.Windows.Forms.Padding(4)
        Me.lblDevStockName.Name = "lblDevStockName"
        Me.lblDevStockName.Size = New System.Drawing.Size(98, 16)
        Me.lblDevStockName.TabIndex = 21
        Me.lblDevStockName.Text = "lblDevStockName"
        '
        'txtDerStockCode
        '
        Me.txtDerStockCode.Location = New System.Drawing.Point(197, 44)
        Me.txtDerStockCode.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDerStockCode.Name = "txtDerStockCode"
        Me.txtDerStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtDerStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtDerStockCode.Properties.MaxLength = 50
        Me.txtDerStockCode.Size = New System.Drawing.Size(175, 22)
        Me.txtDerStockCode.TabIndex = 1
        ConditionValidationRule114.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule114.ErrorText = "This value is not valid"
        Me.dvpDerCF.SetValidationRule(Me.txtDerStockCode, ConditionValidationRule114)
        ConditionValidationRule115.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule115.ErrorText = "This value is not valid"
        Me.dvpDerSP.SetValidationRule(Me.txtDerStockCode, ConditionValidationRule115)
        '
        'lblDevStockCode
        '
        Me.lblDevStockCode.Location = New System.Drawing.Point(83, 48)
        Me.lblDevStockCode.Margin = New System.Windows.Forms.Padding(4)
        Me.lblDevStockCode.Name = "lblDevStockCode"
        Me.lblDevStockCode.Size = New System.Drawing.Size(94, 16)
        Me.lblDevStockCode.TabIndex = 20
        Me.lblDevStockCode.Text = "lblDevStockCode"
        '
        'TABType
        '
        Me.TABType.HeaderLocation = DevExpress.XtraTab.TabHeaderLocation.Left
        Me.TABType.HeaderOrientation = DevExpress.XtraTab.TabOrientation.Horizontal
        Me.TABType.Location = New System.Drawing.Point(74, 170)
        Me.TABType.Margin = New System.Windows.Forms.Padding(4)
        Me.TABType.Name = "TABType"
        Me.TABType.SelectedTabPage = Me.TPDCF
        Me.TABType.Size = New System.Drawing.Size(729, 306)
        Me.TABType.TabIndex = 4
        Me.TABType.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.TPDCF, Me.TPDFA, Me.TPDOP, Me.TPDRS, Me.TPDLN, Me.TPDCI, Me.TPSP})
        Me.TABType.Tag = "SP"
        '
        'TPDCF
        '
        Me.TPDCF.Controls.Add(Me.gcCurrFwd)
        Me.TPDCF.Margin = New System.Windows.Forms.Padding(4)
        Me.TPDCF.Name = "TPDCF"
        Me.TPDCF.Size = New System.Drawing.Size(672, 304)
        Me.TPDCF.Text = "TPDCF"
        '
        'gcCurrFwd
        '
        Me.gcCurrFwd.Controls.Add(Me.CmbDerCFFloatCurr)
        Me.gcCurrFwd.Controls.Add(Me.lblFwdTo)
        Me.gcCurrFwd.Controls.Add(Me.CmbDerCFFixCurr)
        Me.gcCurrFwd.Controls.Add(Me.lblFwdFrom)
        Me.gcCurrFwd.Controls.Add(Me.lblDerCurFwd)
        Me.gcCurrFwd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcCurrFwd.Location = New System.Drawing.Point(0, 0)
        Me.gcCurrFwd.Margin = New System.Windows.Forms.Padding(4)
        Me.gcCurrFwd.Name = "gcCurrFwd"
        Me.gcCurrFwd.Size = New System.Drawing.Size(672, 304)
        Me.gcCurrFwd.TabIndex = 0
        Me.gcCurrFwd.Text = "gcCurrFwd"
        '
        'CmbDerCFFloatCurr
        '
        Me.CmbDerCFFloatCurr.Location = New System.Drawing.Point(336, 87)
        Me.CmbDerCFFloatCurr.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbDerCFFloatCurr.Name = "CmbDerCFFloatCurr"
        Me.CmbDerCFFloatCurr.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbDerCFFloatCurr.Properties.Appearance.Options.UseBackColor = True
        Me.CmbDerCFFloatCurr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CmbDerCFFloatCurr.Properties.DropDownRows = 8
        Me.CmbDerCFFloatCurr.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbDerCFFloatCurr.Properties.HotTrackItems = False
        Me.CmbDerCFFloatCurr.Properties.NullText = ""
        Me.CmbDerCFFloatCurr.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbDerCFFloatCurr.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbDerCFFloatCurr.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbDerCFFloatCurr.Size = New System.Drawing.Size(146, 22)
        Me.CmbDerCFFloatCurr.TabIndex = 6
        Me.CmbDerCFFloatCurr.Tag = "CF"
        ConditionValidationRule116.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule116.ErrorText = "This value is not valid"
        Me.dvpDerCF.SetValidationRule(Me.CmbDerCFFloatCurr, ConditionValidationRule116)
    End Sub

End Class
