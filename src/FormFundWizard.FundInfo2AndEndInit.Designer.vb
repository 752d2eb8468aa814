Partial Class FormFundWizard
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormFundWizard))
        Dim ConditionValidationRule95 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule96 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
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
        Me.dtInactiveDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtInactiveDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtInactiveDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.dtInactiveDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtInactiveDate.Size = New System.Drawing.Size(146, 24)
        Me.dtInactiveDate.TabIndex = 152
        ConditionValidationRule95.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule95.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_2.SetValidationRule(Me.dtInactiveDate, ConditionValidationRule95)
        Me.CmbFWDValuMethod.Location = New System.Drawing.Point(548, 178)
        Me.CmbFWDValuMethod.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbFWDValuMethod.Name = "CmbFWDValuMethod"
        Me.CmbFWDValuMethod.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbFWDValuMethod.Properties.Appearance.Options.UseBackColor = True
        Me.CmbFWDValuMethod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CmbFWDValuMethod.Properties.Items.AddRange(New Object() {"0 - Price", "1 - Compounding Line", "2 - Straight Line"})
        Me.CmbFWDValuMethod.Size = New System.Drawing.Size(175, 24)
        Me.CmbFWDValuMethod.TabIndex = 155
        ConditionValidationRule96.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule96.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_2.SetValidationRule(Me.CmbFWDValuMethod, ConditionValidationRule96)
        Me.LblFWDValuMethod.AutoSize = True
        Me.LblFWDValuMethod.BackColor = System.Drawing.Color.Transparent
        Me.LblFWDValuMethod.Location = New System.Drawing.Point(384, 181)
        Me.LblFWDValuMethod.Name = "LblFWDValuMethod"
        Me.LblFWDValuMethod.Size = New System.Drawing.Size(118, 16)
        Me.LblFWDValuMethod.TabIndex = 168
        Me.LblFWDValuMethod.Text = "LblFWDValuMethod"
        Me.CmbEQTProcess.Location = New System.Drawing.Point(548, 274)
        Me.CmbEQTProcess.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbEQTProcess.Name = "CmbEQTProcess"
        Me.CmbEQTProcess.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbEQTProcess.Properties.Appearance.Options.UseBackColor = True
        Me.CmbEQTProcess.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CmbEQTProcess.Properties.Items.AddRange(New Object() {"0 - Parcel", "1 - Average"})
        Me.CmbEQTProcess.Size = New System.Drawing.Size(175, 24)
        Me.CmbEQTProcess.TabIndex = 158
        ConditionValidationRule97.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule97.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_2.SetValidationRule(Me.CmbEQTProcess, ConditionValidationRule97)
        Me.LblEQTProcess.AutoSize = True
        Me.LblEQTProcess.BackColor = System.Drawing.Color.Transparent
        Me.LblEQTProcess.Location = New System.Drawing.Point(384, 277)
        Me.LblEQTProcess.Name = "LblEQTProcess"
        Me.LblEQTProcess.Size = New System.Drawing.Size(92, 16)
        Me.LblEQTProcess.TabIndex = 166
        Me.LblEQTProcess.Text = "LblEQTProcess"
        Me.CmbFundCycle.Location = New System.Drawing.Point(548, 210)
        Me.CmbFundCycle.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbFundCycle.Name = "CmbFundCycle"
        Me.CmbFundCycle.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbFundCycle.Properties.Appearance.Options.UseBackColor = True
        Me.CmbFundCycle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbFundCycle.Properties.DropDownRows = 8
        Me.CmbFundCycle.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbFundCycle.Properties.HotTrackItems = False
        Me.CmbFundCycle.Properties.NullText = ""
        Me.CmbFundCycle.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbFundCycle.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbFundCycle.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbFundCycle.Size = New System.Drawing.Size(175, 24)
        Me.CmbFundCycle.TabIndex = 156
        ConditionValidationRule98.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule98.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_2.SetValidationRule(Me.CmbFundCycle, ConditionValidationRule98)
        Me.CmbIndexBenchMark.Location = New System.Drawing.Point(548, 306)
        Me.CmbIndexBenchMark.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbIndexBenchMark.Name = "CmbIndexBenchMark"
        Me.CmbIndexBenchMark.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbIndexBenchMark.Properties.Appearance.Options.UseBackColor = True
        Me.CmbIndexBenchMark.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Redo)})
        Me.CmbIndexBenchMark.Properties.DropDownRows = 8
        Me.CmbIndexBenchMark.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbIndexBenchMark.Properties.HotTrackItems = False
        Me.CmbIndexBenchMark.Properties.MaxLength = 20
        Me.CmbIndexBenchMark.Properties.NullText = ""
        Me.CmbIndexBenchMark.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbIndexBenchMark.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbIndexBenchMark.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbIndexBenchMark.Size = New System.Drawing.Size(175, 24)
        Me.CmbIndexBenchMark.TabIndex = 159
        ConditionValidationRule99.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule99.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_2.SetValidationRule(Me.CmbIndexBenchMark, ConditionValidationRule99)
        Me.CmbBondProcess.Location = New System.Drawing.Point(548, 242)
        Me.CmbBondProcess.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbBondProcess.Name = "CmbBondProcess"
        Me.CmbBondProcess.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbBondProcess.Properties.Appearance.Options.UseBackColor = True
        Me.CmbBondProcess.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CmbBondProcess.Properties.Items.AddRange(New Object() {"0 - Parcel", "1 - Average"})
        Me.CmbBondProcess.Size = New System.Drawing.Size(175, 24)
        Me.CmbBondProcess.TabIndex = 157
        ConditionValidationRule100.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule100.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_2.SetValidationRule(Me.CmbBondProcess, ConditionValidationRule100)
        Me.CmbBondMonitorFlag.Location = New System.Drawing.Point(177, 306)
        Me.CmbBondMonitorFlag.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbBondMonitorFlag.Name = "CmbBondMonitorFlag"
        Me.CmbBondMonitorFlag.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbBondMonitorFlag.Properties.Appearance.Options.UseBackColor = True
        Me.CmbBondMonitorFlag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CmbBondMonitorFlag.Properties.Items.AddRange(New Object() {"N/A", "Market Value", "Cost", "BookValue", "Clean Market Value"})
        Me.CmbBondMonitorFlag.Size = New System.Drawing.Size(175, 24)
        Me.CmbBondMonitorFlag.TabIndex = 154
        ConditionValidationRule101.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule101.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_2.SetValidationRule(Me.CmbBondMonitorFlag, ConditionValidationRule101)
        Me.CmbEquityMonitorFlag.Location = New System.Drawing.Point(177, 274)
        Me.CmbEquityMonitorFlag.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbEquityMonitorFlag.Name = "CmbEquityMonitorFlag"
        Me.CmbEquityMonitorFlag.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbEquityMonitorFlag.Properties.Appearance.Options.UseBackColor = True
        Me.CmbEquityMonitorFlag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CmbEquityMonitorFlag.Properties.Items.AddRange(New Object() {"N/A", "Market Value", "Cost"})
        Me.CmbEquityMonitorFlag.Size = New System.Drawing.Size(175, 24)
        Me.CmbEquityMonitorFlag.TabIndex = 153
        ConditionValidationRule102.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule102.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_2.SetValidationRule(Me.CmbEquityMonitorFlag, ConditionValidationRule102)
        Me.dtNormalFinancialYearEnd.EditValue = Nothing
        Me.dtNormalFinancialYearEnd.Location = New System.Drawing.Point(177, 210)
        Me.dtNormalFinancialYearEnd.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dtNormalFinancialYearEnd.Name = "dtNormalFinancialYearEnd"
        Me.dtNormalFinancialYearEnd.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtNormalFinancialYearEnd.Properties.Appearance.Options.UseBackColor = True
        Me.dtNormalFinancialYearEnd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.dtNormalFinancialYearEnd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtNormalFinancialYearEnd.Size = New System.Drawing.Size(146, 24)
        Me.dtNormalFinancialYearEnd.TabIndex = 151
        ConditionValidationRule103.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule103.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_2.SetValidationRule(Me.dtNormalFinancialYearEnd, ConditionValidationRule103)
        Me.dtFinanceYearEnd.EditValue = Nothing
        Me.dtFinanceYearEnd.Location = New System.Drawing.Point(177, 178)
        Me.dtFinanceYearEnd.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dtFinanceYearEnd.Name = "dtFinanceYearEnd"
        Me.dtFinanceYearEnd.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtFinanceYearEnd.Properties.Appearance.Options.UseBackColor = True
        Me.dtFinanceYearEnd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.dtFinanceYearEnd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtFinanceYearEnd.Size = New System.Drawing.Size(146, 24)
        Me.dtFinanceYearEnd.TabIndex = 150
        ConditionValidationRule104.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule104.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_2.SetValidationRule(Me.dtFinanceYearEnd, ConditionValidationRule104)
        Me.LblIndexBenchMark.AutoSize = True
        Me.LblIndexBenchMark.BackColor = System.Drawing.Color.Transparent
        Me.LblIndexBenchMark.Location = New System.Drawing.Point(384, 309)
        Me.LblIndexBenchMark.Name = "LblIndexBenchMark"
        Me.LblIndexBenchMark.Size = New System.Drawing.Size(117, 16)
        Me.LblIndexBenchMark.TabIndex = 167
        Me.LblIndexBenchMark.Text = "LblIndexBenchMark"
        Me.LblBndProcess.AutoSize = True
        Me.LblBndProcess.BackColor = System.Drawing.Color.Transparent
        Me.LblBndProcess.Location = New System.Drawing.Point(384, 245)
        Me.LblBndProcess.Name = "LblBndProcess"
        Me.LblBndProcess.Size = New System.Drawing.Size(89, 16)
        Me.LblBndProcess.TabIndex = 164
        Me.LblBndProcess.Text = "LblBndProcess"
        Me.LblFundCycle.AutoSize = True
        Me.LblFundCycle.BackColor = System.Drawing.Color.Transparent
        Me.LblFundCycle.Location = New System.Drawing.Point(384, 213)
        Me.LblFundCycle.Name = "LblFundCycle"
        Me.LblFundCycle.Size = New System.Drawing.Size(82, 16)
        Me.LblFundCycle.TabIndex = 165
        Me.LblFundCycle.Text = "LblFundCycle"
        Me.LblBndMonitorFlag.AutoSize = True
        Me.LblBndMonitorFlag.BackColor = System.Drawing.Color.Transparent
        Me.LblBndMonitorFlag.Location = New System.Drawing.Point(14, 306)
        Me.LblBndMonitorFlag.Name = "LblBndMonitorFlag"
        Me.LblBndMonitorFlag.Size = New System.Drawing.Size(112, 16)
        Me.LblBndMonitorFlag.TabIndex = 163
        Me.LblBndMonitorFlag.Text = "LblBndMonitorFlag"
        Me.LblNomineeFYEnd.AutoSize = True
        Me.LblNomineeFYEnd.BackColor = System.Drawing.Color.Transparent
        Me.LblNomineeFYEnd.Location = New System.Drawing.Point(14, 210)
        Me.LblNomineeFYEnd.Name = "LblNomineeFYEnd"
        Me.LblNomineeFYEnd.Size = New System.Drawing.Size(109, 16)
        Me.LblNomineeFYEnd.TabIndex = 160
        Me.LblNomineeFYEnd.Text = "LblNomineeFYEnd"
        Me.LblEqtMonitorFlag.AutoSize = True
        Me.LblEqtMonitorFlag.BackColor = System.Drawing.Color.Transparent
        Me.LblEqtMonitorFlag.Location = New System.Drawing.Point(14, 274)
        Me.LblEqtMonitorFlag.Name = "LblEqtMonitorFlag"
        Me.LblEqtMonitorFlag.Size = New System.Drawing.Size(109, 16)
        Me.LblEqtMonitorFlag.TabIndex = 161
        Me.LblEqtMonitorFlag.Text = "LblEqtMonitorFlag"
        Me.LblFYEnd.AutoSize = True
        Me.LblFYEnd.BackColor = System.Drawing.Color.Transparent
        Me.LblFYEnd.Location = New System.Drawing.Point(14, 178)
        Me.LblFYEnd.Name = "LblFYEnd"
        Me.LblFYEnd.Size = New System.Drawing.Size(59, 16)
        Me.LblFYEnd.TabIndex = 162
        Me.LblFYEnd.Text = "LblFYEnd"
        Me.LblDEVSource.AutoSize = True
        Me.LblDEVSource.BackColor = System.Drawing.Color.Transparent
        Me.LblDEVSource.Location = New System.Drawing.Point(14, 81)
        Me.LblDEVSource.Name = "LblDEVSource"
        Me.LblDEVSource.Size = New System.Drawing.Size(87, 16)
        Me.LblDEVSource.TabIndex = 149
        Me.LblDEVSource.Text = "LblDEVSource"
        Me.CmbDEVSource.Location = New System.Drawing.Point(177, 78)
        Me.CmbDEVSource.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbDEVSource.Name = "CmbDEVSource"
        Me.CmbDEVSource.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbDEVSource.Properties.Appearance.Options.UseBackColor = True
        Me.CmbDEVSource.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CmbDEVSource.Properties.Items.AddRange(New Object() {"1", "2", "3", "4", "5"})
        Me.CmbDEVSource.Size = New System.Drawing.Size(175, 24)
        Me.CmbDEVSource.TabIndex = 132
        ConditionValidationRule105.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule105.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_2.SetValidationRule(Me.CmbDEVSource, ConditionValidationRule105)
        Me.CmbValuationMethod.Location = New System.Drawing.Point(548, 142)
        Me.CmbValuationMethod.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbValuationMethod.Name = "CmbValuationMethod"
        Me.CmbValuationMethod.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbValuationMethod.Properties.Appearance.Options.UseBackColor = True
        Me.CmbValuationMethod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CmbValuationMethod.Properties.Items.AddRange(New Object() {"0 - Market Value", "1 - Book Value"})
        Me.CmbValuationMethod.Size = New System.Drawing.Size(175, 24)
        Me.CmbValuationMethod.TabIndex = 139
        ConditionValidationRule106.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule106.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_2.SetValidationRule(Me.CmbValuationMethod, ConditionValidationRule106)
        Me.LblExtBankAccNo.AutoSize = True
        Me.LblExtBankAccNo.BackColor = System.Drawing.Color.Transparent
        Me.LblExtBankAccNo.Location = New System.Drawing.Point(384, 113)
        Me.LblExtBankAccNo.Name = "LblExtBankAccNo"
        Me.LblExtBankAccNo.Size = New System.Drawing.Size(103, 16)
        Me.LblExtBankAccNo.TabIndex = 148
        Me.LblExtBankAccNo.Text = "LblExtBankAccNo"
        Me.txtExternalBankAccNo.Location = New System.Drawing.Point(548, 110)
        Me.txtExternalBankAccNo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtExternalBankAccNo.Name = "txtExternalBankAccNo"
        Me.txtExternalBankAccNo.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtExternalBankAccNo.Properties.Appearance.Options.UseBackColor = True
        Me.txtExternalBankAccNo.Properties.MaxLength = 30
        Me.txtExternalBankAccNo.Size = New System.Drawing.Size(175, 24)
        Me.txtExternalBankAccNo.TabIndex = 138
        ConditionValidationRule107.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule107.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_2.SetValidationRule(Me.txtExternalBankAccNo, ConditionValidationRule107)
        Me.CmbIslamicFund.Location = New System.Drawing.Point(548, 78)
        Me.CmbIslamicFund.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbIslamicFund.Name = "CmbIslamicFund"
        Me.CmbIslamicFund.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbIslamicFund.Properties.Appearance.Options.UseBackColor = True
        Me.CmbIslamicFund.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CmbIslamicFund.Properties.Items.AddRange(New Object() {"No", "Yes"})
        Me.CmbIslamicFund.Size = New System.Drawing.Size(175, 24)
        Me.CmbIslamicFund.TabIndex = 137
        ConditionValidationRule108.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule108.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_2.SetValidationRule(Me.CmbIslamicFund, ConditionValidationRule108)
        Me.CmbStampDutyFlag.Location = New System.Drawing.Point(548, 46)
        Me.CmbStampDutyFlag.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbStampDutyFlag.Name = "CmbStampDutyFlag"
        Me.CmbStampDutyFlag.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbStampDutyFlag.Properties.Appearance.Options.UseBackColor = True
        Me.CmbStampDutyFlag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CmbStampDutyFlag.Properties.Items.AddRange(New Object() {"False", "True"})
        Me.CmbStampDutyFlag.Size = New System.Drawing.Size(175, 24)
        Me.CmbStampDutyFlag.TabIndex = 136
        ConditionValidationRule109.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule109.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_2.SetValidationRule(Me.CmbStampDutyFlag, ConditionValidationRule109)
        Me.txtFundPaidUpCapital.Location = New System.Drawing.Point(548, 14)
        Me.txtFundPaidUpCapital.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtFundPaidUpCapital.Name = "txtFundPaidUpCapital"
        Me.txtFundPaidUpCapital.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtFundPaidUpCapital.Properties.Appearance.Options.UseBackColor = True
        Me.txtFundPaidUpCapital.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtFundPaidUpCapital.Properties.MaxLength = 15
        Me.txtFundPaidUpCapital.Size = New System.Drawing.Size(175, 24)
        Me.txtFundPaidUpCapital.TabIndex = 135
        ConditionValidationRule110.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule110.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_2.SetValidationRule(Me.txtFundPaidUpCapital, ConditionValidationRule110)
        Me.dtFinanceYearStart.EditValue = Nothing
        Me.dtFinanceYearStart.Location = New System.Drawing.Point(177, 142)
        Me.dtFinanceYearStart.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dtFinanceYearStart.Name = "dtFinanceYearStart"
        Me.dtFinanceYearStart.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtFinanceYearStart.Properties.Appearance.Options.UseBackColor = True
        Me.dtFinanceYearStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.dtFinanceYearStart.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtFinanceYearStart.Size = New System.Drawing.Size(146, 24)
        Me.dtFinanceYearStart.TabIndex = 134
        ConditionValidationRule111.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule111.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_2.SetValidationRule(Me.dtFinanceYearStart, ConditionValidationRule111)
        Me.CmbFXSource.Location = New System.Drawing.Point(177, 110)
        Me.CmbFXSource.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbFXSource.Name = "CmbFXSource"
        Me.CmbFXSource.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbFXSource.Properties.Appearance.Options.UseBackColor = True
        Me.CmbFXSource.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CmbFXSource.Properties.Items.AddRange(New Object() {"1", "2", "3", "4", "5"})
        Me.CmbFXSource.Size = New System.Drawing.Size(175, 24)
        Me.CmbFXSource.TabIndex = 133
        ConditionValidationRule112.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule112.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_2.SetValidationRule(Me.CmbFXSource, ConditionValidationRule112)
        Me.CmbEQTSource.Location = New System.Drawing.Point(177, 46)
        Me.CmbEQTSource.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbEQTSource.Name = "CmbEQTSource"
        Me.CmbEQTSource.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbEQTSource.Properties.Appearance.Options.UseBackColor = True
        Me.CmbEQTSource.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CmbEQTSource.Properties.Items.AddRange(New Object() {"1", "2", "3", "4", "5"})
        Me.CmbEQTSource.Size = New System.Drawing.Size(175, 24)
        Me.CmbEQTSource.TabIndex = 131
        ConditionValidationRule113.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule113.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_2.SetValidationRule(Me.CmbEQTSource, ConditionValidationRule113)
        Me.CmbBNDSource.Location = New System.Drawing.Point(177, 14)
        Me.CmbBNDSource.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbBNDSource.Name = "CmbBNDSource"
        Me.CmbBNDSource.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbBNDSource.Properties.Appearance.Options.UseBackColor = True
        Me.CmbBNDSource.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CmbBNDSource.Properties.Items.AddRange(New Object() {"1", "2", "3", "4", "5"})
        Me.CmbBNDSource.Size = New System.Drawing.Size(175, 24)
        Me.CmbBNDSource.TabIndex = 130
        ConditionValidationRule114.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule114.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_2.SetValidationRule(Me.CmbBNDSource, ConditionValidationRule114)
        Me.LblValuationMethod.AutoSize = True
        Me.LblValuationMethod.BackColor = System.Drawing.Color.Transparent
        Me.LblValuationMethod.Location = New System.Drawing.Point(384, 145)
        Me.LblValuationMethod.Name = "LblValuationMethod"
        Me.LblValuationMethod.Size = New System.Drawing.Size(119, 16)
        Me.LblValuationMethod.TabIndex = 147
        Me.LblValuationMethod.Text = "LblValuationMethod"
        Me.LblIslamicFund.AutoSize = True
        Me.LblIslamicFund.BackColor = System.Drawing.Color.Transparent
        Me.LblIslamicFund.Location = New System.Drawing.Point(384, 81)
        Me.LblIslamicFund.Name = "LblIslamicFund"
        Me.LblIslamicFund.Size = New System.Drawing.Size(92, 16)
        Me.LblIslamicFund.TabIndex = 145
        Me.LblIslamicFund.Text = "LblIslamicFund"
        Me.LblSDExempted.AutoSize = True
        Me.LblSDExempted.BackColor = System.Drawing.Color.Transparent
        Me.LblSDExempted.Location = New System.Drawing.Point(384, 49)
        Me.LblSDExempted.Name = "LblSDExempted"
        Me.LblSDExempted.Size = New System.Drawing.Size(96, 16)
        Me.LblSDExempted.TabIndex = 144
        Me.LblSDExempted.Text = "LblSDExempted"
        Me.LblFundPayUpCap.AutoSize = True
        Me.LblFundPayUpCap.BackColor = System.Drawing.Color.Transparent
        Me.LblFundPayUpCap.Location = New System.Drawing.Point(384, 17)
        Me.LblFundPayUpCap.Name = "LblFundPayUpCap"
        Me.LblFundPayUpCap.Size = New System.Drawing.Size(109, 16)
        Me.LblFundPayUpCap.TabIndex = 146
        Me.LblFundPayUpCap.Text = "LblFundPayUpCap"
        Me.LblFYStart.AutoSize = True
        Me.LblFYStart.BackColor = System.Drawing.Color.Transparent
        Me.LblFYStart.Location = New System.Drawing.Point(14, 145)
        Me.LblFYStart.Name = "LblFYStart"
        Me.LblFYStart.Size = New System.Drawing.Size(66, 16)
        Me.LblFYStart.TabIndex = 143
        Me.LblFYStart.Text = "LblFYStart"
        Me.LblFXSource.AutoSize = True
        Me.LblFXSource.BackColor = System.Drawing.Color.Transparent
        Me.LblFXSource.Location = New System.Drawing.Point(14, 113)
        Me.LblFXSource.Name = "LblFXSource"
        Me.LblFXSource.Size = New System.Drawing.Size(79, 16)
        Me.LblFXSource.TabIndex = 141
        Me.LblFXSource.Text = "LblFXSource"
        Me.LblEqtSource.AutoSize = True
        Me.LblEqtSource.BackColor = System.Drawing.Color.Transparent
        Me.LblEqtSource.Location = New System.Drawing.Point(14, 49)
        Me.LblEqtSource.Name = "LblEqtSource"
        Me.LblEqtSource.Size = New System.Drawing.Size(82, 16)
        Me.LblEqtSource.TabIndex = 142
        Me.LblEqtSource.Text = "LblEqtSource"
        Me.LblBndSource.AutoSize = True
        Me.LblBndSource.BackColor = System.Drawing.Color.Transparent
        Me.LblBndSource.Location = New System.Drawing.Point(14, 18)
        Me.LblBndSource.Name = "LblBndSource"
        Me.LblBndSource.Size = New System.Drawing.Size(85, 16)
        Me.LblBndSource.TabIndex = 140
        Me.LblBndSource.Text = "LblBndSource"
        Me.dvpPageFundInfo_1.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        Me.dvpPageFundInfo_2.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        Me.dvpPageCashParameters.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        Me.DxErrorProvider1.ContainerControl = Me
        Me.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Appearance.Options.UseForeColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(826, 746)
        Me.Controls.Add(Me.Wizard)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("FormFundWizard.IconOptions.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MaximizeBox = False
        Me.Name = "FormFundWizard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FormFundWizard"
        CType(Me.Wizard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Wizard.ResumeLayout(False)
        Me.CompletionWizardPage.ResumeLayout(False)
        CType(Me.chkFeeSetting.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFundGrpWiz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLimitWiz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVetoWiz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRptAttWiz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PageFundInfo_1.ResumeLayout(False)
        CType(Me.grpFundInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFundInfo.ResumeLayout(False)
        Me.XtraScrollableControl2.ResumeLayout(False)
        Me.XtraScrollableControl2.PerformLayout()
        CType(Me.dtLastAccCloseDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtLastAccCloseDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCshInvType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPerfFeeRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPerfFeeFreq.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbTrusteeFee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboEOYRolloverGrace.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbMirrorFund.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbIncPurificationFlag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbManagementFee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtModalCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbInvType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbShadow.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbFundStrategy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFundGLPrefixMap.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtADINumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbADI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbEqtInvType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbBndInvType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbFundType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbFundCDSAccount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbFundCustodian.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbFundManager.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbForignLiquidityCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbPaymentEntityFor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbPaymentEntityLoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCompanyID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFundName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFundDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFundGLPrefix.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFundSortingIndex.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCountry.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub

End Class
