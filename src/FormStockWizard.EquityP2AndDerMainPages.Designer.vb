Partial Class FormStockWizard
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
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
        Dim ConditionValidationRule11 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule12 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule13 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule14 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule15 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule16 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule17 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule18 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        '
        'gcEquityP2
        '
        Me.gcEquityP2.TabIndex = 0
        Me.gcEquityP2.Text = "gcEquityP2"
        '
        'cmbEqtValMethod
        '
        Me.cmbEqtValMethod.Location = New System.Drawing.Point(229, 286)
        Me.cmbEqtValMethod.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbEqtValMethod.Name = "cmbEqtValMethod"
        Me.cmbEqtValMethod.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbEqtValMethod.Properties.Appearance.Options.UseBackColor = True
        Me.cmbEqtValMethod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.cmbEqtValMethod.Properties.DropDownRows = 8
        Me.cmbEqtValMethod.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbEqtValMethod.Properties.HotTrackItems = False
        Me.cmbEqtValMethod.Properties.NullText = ""
        Me.cmbEqtValMethod.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbEqtValMethod.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbEqtValMethod.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbEqtValMethod.Size = New System.Drawing.Size(175, 22)
        Me.cmbEqtValMethod.TabIndex = 7
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpEqtP2.SetValidationRule(Me.cmbEqtValMethod, ConditionValidationRule1)
        '
        'lblEqtValMethod
        '
        Me.lblEqtValMethod.Location = New System.Drawing.Point(75, 292)
        Me.lblEqtValMethod.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.lblEqtValMethod.Name = "lblEqtValMethod"
        Me.lblEqtValMethod.Size = New System.Drawing.Size(91, 16)
        Me.lblEqtValMethod.TabIndex = 82
        Me.lblEqtValMethod.Text = "lblEqtValMethod"
        '
        'TxtEqtLotRoundingOverwrite
        '
        Me.TxtEqtLotRoundingOverwrite.EditValue = ""
        Me.TxtEqtLotRoundingOverwrite.Location = New System.Drawing.Point(607, 251)
        Me.TxtEqtLotRoundingOverwrite.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtEqtLotRoundingOverwrite.Name = "TxtEqtLotRoundingOverwrite"
        Me.TxtEqtLotRoundingOverwrite.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtEqtLotRoundingOverwrite.Properties.Appearance.Options.UseBackColor = True
        Me.TxtEqtLotRoundingOverwrite.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.TxtEqtLotRoundingOverwrite.Size = New System.Drawing.Size(175, 22)
        Me.TxtEqtLotRoundingOverwrite.TabIndex = 15
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpEqtP2.SetValidationRule(Me.TxtEqtLotRoundingOverwrite, ConditionValidationRule2)
        '
        'lblLotRoundingOverwrite
        '
        Me.lblLotRoundingOverwrite.Location = New System.Drawing.Point(458, 255)
        Me.lblLotRoundingOverwrite.Margin = New System.Windows.Forms.Padding(4)
        Me.lblLotRoundingOverwrite.Name = "lblLotRoundingOverwrite"
        Me.lblLotRoundingOverwrite.Size = New System.Drawing.Size(139, 16)
        Me.lblLotRoundingOverwrite.TabIndex = 46
        Me.lblLotRoundingOverwrite.Text = "lblLotRoundingOverwrite"
        '
        'calEqtExePrice
        '
        Me.calEqtExePrice.EditValue = ""
        Me.calEqtExePrice.Location = New System.Drawing.Point(607, 155)
        Me.calEqtExePrice.Margin = New System.Windows.Forms.Padding(4)
        Me.calEqtExePrice.Name = "calEqtExePrice"
        Me.calEqtExePrice.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calEqtExePrice.Properties.Appearance.Options.UseBackColor = True
        Me.calEqtExePrice.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.calEqtExePrice.Size = New System.Drawing.Size(175, 22)
        Me.calEqtExePrice.TabIndex = 12
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpEqtP2.SetValidationRule(Me.calEqtExePrice, ConditionValidationRule3)
        '
        'txtEqtCusAddDesc
        '
        Me.txtEqtCusAddDesc.Location = New System.Drawing.Point(229, 321)
        Me.txtEqtCusAddDesc.Margin = New System.Windows.Forms.Padding(4)
        Me.txtEqtCusAddDesc.Name = "txtEqtCusAddDesc"
        Me.txtEqtCusAddDesc.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtEqtCusAddDesc.Properties.Appearance.Options.UseBackColor = True
        Me.txtEqtCusAddDesc.Size = New System.Drawing.Size(553, 46)
        Me.txtEqtCusAddDesc.TabIndex = 8
        '
        'CmbEqtStockType
        '
        Me.CmbEqtStockType.Location = New System.Drawing.Point(229, 219)
        Me.CmbEqtStockType.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbEqtStockType.Name = "CmbEqtStockType"
        Me.CmbEqtStockType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbEqtStockType.Properties.Appearance.Options.UseBackColor = True
        Me.CmbEqtStockType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.CmbEqtStockType.Properties.DropDownRows = 8
        Me.CmbEqtStockType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbEqtStockType.Properties.HotTrackItems = False
        Me.CmbEqtStockType.Properties.NullText = ""
        Me.CmbEqtStockType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbEqtStockType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbEqtStockType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbEqtStockType.Size = New System.Drawing.Size(175, 22)
        Me.CmbEqtStockType.TabIndex = 5
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpEqtP2.SetValidationRule(Me.CmbEqtStockType, ConditionValidationRule4)
        '
        'CmbEqtStockExchange
        '
        Me.CmbEqtStockExchange.Location = New System.Drawing.Point(229, 187)
        Me.CmbEqtStockExchange.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbEqtStockExchange.Name = "CmbEqtStockExchange"
        Me.CmbEqtStockExchange.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbEqtStockExchange.Properties.Appearance.Options.UseBackColor = True
        Me.CmbEqtStockExchange.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.CmbEqtStockExchange.Properties.DropDownRows = 8
        Me.CmbEqtStockExchange.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbEqtStockExchange.Properties.HotTrackItems = False
        Me.CmbEqtStockExchange.Properties.NullText = ""
        Me.CmbEqtStockExchange.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbEqtStockExchange.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbEqtStockExchange.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbEqtStockExchange.Size = New System.Drawing.Size(175, 22)
        Me.CmbEqtStockExchange.TabIndex = 4
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpEqtP2.SetValidationRule(Me.CmbEqtStockExchange, ConditionValidationRule5)
        '
        'CmbEqtBoard
        '
        Me.CmbEqtBoard.Location = New System.Drawing.Point(229, 123)
        Me.CmbEqtBoard.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbEqtBoard.Name = "CmbEqtBoard"
        Me.CmbEqtBoard.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbEqtBoard.Properties.Appearance.Options.UseBackColor = True
        Me.CmbEqtBoard.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbEqtBoard.Properties.DropDownRows = 8
        Me.CmbEqtBoard.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbEqtBoard.Properties.HotTrackItems = False
        Me.CmbEqtBoard.Properties.NullText = ""
        Me.CmbEqtBoard.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbEqtBoard.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbEqtBoard.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbEqtBoard.Size = New System.Drawing.Size(175, 22)
        Me.CmbEqtBoard.TabIndex = 2
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpEqtP2.SetValidationRule(Me.CmbEqtBoard, ConditionValidationRule6)
        '
        'dtEqtMaturityDate
        '
        Me.dtEqtMaturityDate.EditValue = ""
        Me.dtEqtMaturityDate.Location = New System.Drawing.Point(229, 251)
        Me.dtEqtMaturityDate.Margin = New System.Windows.Forms.Padding(4)
        Me.dtEqtMaturityDate.Name = "dtEqtMaturityDate"
        Me.dtEqtMaturityDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtEqtMaturityDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtEqtMaturityDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtEqtMaturityDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtEqtMaturityDate.Size = New System.Drawing.Size(146, 22)
        Me.dtEqtMaturityDate.TabIndex = 6
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.dvpEqtP2.SetValidationRule(Me.dtEqtMaturityDate, ConditionValidationRule7)
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        Me.dvpEqtMain.SetValidationRule(Me.dtEqtMaturityDate, ConditionValidationRule8)
        '
        'lblEqtMaturityDate
        '
        Me.lblEqtMaturityDate.Location = New System.Drawing.Point(75, 255)
        Me.lblEqtMaturityDate.Margin = New System.Windows.Forms.Padding(4)
        Me.lblEqtMaturityDate.Name = "lblEqtMaturityDate"
        Me.lblEqtMaturityDate.Size = New System.Drawing.Size(103, 16)
        Me.lblEqtMaturityDate.TabIndex = 45
        Me.lblEqtMaturityDate.Text = "lblEqtMaturityDate"
        '
        'lblEqtStockType
        '
        Me.lblEqtStockType.Location = New System.Drawing.Point(75, 223)
        Me.lblEqtStockType.Margin = New System.Windows.Forms.Padding(4)
        Me.lblEqtStockType.Name = "lblEqtStockType"
        Me.lblEqtStockType.Size = New System.Drawing.Size(90, 16)
        Me.lblEqtStockType.TabIndex = 44
        Me.lblEqtStockType.Text = "lblEqtStockType"
        '
        'CmbEqtForeignStock
        '
        Me.CmbEqtForeignStock.Location = New System.Drawing.Point(607, 59)
        Me.CmbEqtForeignStock.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbEqtForeignStock.Name = "CmbEqtForeignStock"
        Me.CmbEqtForeignStock.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbEqtForeignStock.Properties.Appearance.Options.UseBackColor = True
        Me.CmbEqtForeignStock.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbEqtForeignStock.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.CmbEqtForeignStock.Size = New System.Drawing.Size(175, 22)
        Me.CmbEqtForeignStock.TabIndex = 9
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = "This value is not valid"
        Me.dvpEqtP2.SetValidationRule(Me.CmbEqtForeignStock, ConditionValidationRule9)
        '
        'dtEqtExeDate
        '
        Me.dtEqtExeDate.EditValue = ""
        Me.dtEqtExeDate.Location = New System.Drawing.Point(607, 123)
        Me.dtEqtExeDate.Margin = New System.Windows.Forms.Padding(4)
        Me.dtEqtExeDate.Name = "dtEqtExeDate"
        Me.dtEqtExeDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtEqtExeDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtEqtExeDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtEqtExeDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtEqtExeDate.Size = New System.Drawing.Size(146, 22)
        Me.dtEqtExeDate.TabIndex = 11
        ConditionValidationRule10.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule10.ErrorText = "This value is not valid"
        Me.dvpEqtP2.SetValidationRule(Me.dtEqtExeDate, ConditionValidationRule10)
        '
        'CmbEqtUnitTrust
        '
        Me.CmbEqtUnitTrust.Location = New System.Drawing.Point(229, 91)
        Me.CmbEqtUnitTrust.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbEqtUnitTrust.Name = "CmbEqtUnitTrust"
        Me.CmbEqtUnitTrust.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbEqtUnitTrust.Properties.Appearance.Options.UseBackColor = True
        Me.CmbEqtUnitTrust.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbEqtUnitTrust.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.CmbEqtUnitTrust.Size = New System.Drawing.Size(175, 22)
        Me.CmbEqtUnitTrust.TabIndex = 1
        ConditionValidationRule11.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule11.ErrorText = "This value is not valid"
        Me.dvpEqtP2.SetValidationRule(Me.CmbEqtUnitTrust, ConditionValidationRule11)
        '
        'lblEqtCustAddress
        '
        Me.lblEqtCustAddress.Location = New System.Drawing.Point(75, 325)
        Me.lblEqtCustAddress.Margin = New System.Windows.Forms.Padding(4)
        Me.lblEqtCustAddress.Name = "lblEqtCustAddress"
        Me.lblEqtCustAddress.Size = New System.Drawing.Size(102, 16)
        Me.lblEqtCustAddress.TabIndex = 34
        Me.lblEqtCustAddress.Text = "lblEqtCustAddress"
        '
        'lblEqtExerciseDate
        '
        Me.lblEqtExerciseDate.Location = New System.Drawing.Point(458, 127)
        Me.lblEqtExerciseDate.Margin = New System.Windows.Forms.Padding(4)
        Me.lblEqtExerciseDate.Name = "lblEqtExerciseDate"
        Me.lblEqtExerciseDate.Size = New System.Drawing.Size(104, 16)
        Me.lblEqtExerciseDate.TabIndex = 33
        Me.lblEqtExerciseDate.Text = "lblEqtExerciseDate"
        '
        'lblEqtParValue
        '
        Me.lblEqtParValue.Location = New System.Drawing.Point(458, 95)
        Me.lblEqtParValue.Margin = New System.Windows.Forms.Padding(4)
        Me.lblEqtParValue.Name = "lblEqtParValue"
        Me.lblEqtParValue.Size = New System.Drawing.Size(82, 16)
        Me.lblEqtParValue.TabIndex = 31
        Me.lblEqtParValue.Text = "lblEqtParValue"
        '
        'txtEqtParValue
        '
        Me.txtEqtParValue.Location = New System.Drawing.Point(607, 91)
        Me.txtEqtParValue.Margin = New System.Windows.Forms.Padding(4)
        Me.txtEqtParValue.Name = "txtEqtParValue"
        Me.txtEqtParValue.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtEqtParValue.Properties.Appearance.Options.UseBackColor = True
        Me.txtEqtParValue.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtEqtParValue.Properties.MaxLength = 15
        Me.txtEqtParValue.Size = New System.Drawing.Size(175, 22)
        Me.txtEqtParValue.TabIndex = 10
        ConditionValidationRule12.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule12.ErrorText = "This value is not valid"
        Me.dvpEqtP2.SetValidationRule(Me.txtEqtParValue, ConditionValidationRule12)
        '
        'lblEqtExercisePrice
        '
        Me.lblEqtExercisePrice.Location = New System.Drawing.Point(458, 159)
        Me.lblEqtExercisePrice.Margin = New System.Windows.Forms.Padding(4)
        Me.lblEqtExercisePrice.Name = "lblEqtExercisePrice"
        Me.lblEqtExercisePrice.Size = New System.Drawing.Size(106, 16)
        Me.lblEqtExercisePrice.TabIndex = 27
        Me.lblEqtExercisePrice.Text = "lblEqtExercisePrice"
        '
        'lblEqtForeignStock
        '
        Me.lblEqtForeignStock.Location = New System.Drawing.Point(458, 63)
        Me.lblEqtForeignStock.Margin = New System.Windows.Forms.Padding(4)
        Me.lblEqtForeignStock.Name = "lblEqtForeignStock"
        Me.lblEqtForeignStock.Size = New System.Drawing.Size(106, 16)
        Me.lblEqtForeignStock.TabIndex = 19
        Me.lblEqtForeignStock.Text = "lblEqtForeignStock"
        '
        'lblEqtOtherCode2
        '
        Me.lblEqtOtherCode2.Location = New System.Drawing.Point(458, 223)
        Me.lblEqtOtherCode2.Margin = New System.Windows.Forms.Padding(4)
        Me.lblEqtOtherCode2.Name = "lblEqtOtherCode2"
        Me.lblEqtOtherCode2.Size = New System.Drawing.Size(99, 16)
        Me.lblEqtOtherCode2.TabIndex = 17
        Me.lblEqtOtherCode2.Text = "lblEqtOtherCode2"
        '
        'txtEqtOC2
        '
        Me.txtEqtOC2.Location = New System.Drawing.Point(607, 219)
        Me.txtEqtOC2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtEqtOC2.Name = "txtEqtOC2"
        Me.txtEqtOC2.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtEqtOC2.Properties.Appearance.Options.UseBackColor = True
        Me.txtEqtOC2.Properties.MaxLength = 15
        Me.txtEqtOC2.Size = New System.Drawing.Size(175, 22)
        Me.txtEqtOC2.TabIndex = 14
        '
        'lblEqtOtherCode1
        '
        Me.lblEqtOtherCode1.Location = New System.Drawing.Point(458, 191)
        Me.lblEqtOtherCode1.Margin = New System.Windows.Forms.Padding(4)
        Me.lblEqtOtherCode1.Name = "lblEqtOtherCode1"
        Me.lblEqtOtherCode1.Size = New System.Drawing.Size(99, 16)
        Me.lblEqtOtherCode1.TabIndex = 15
        Me.lblEqtOtherCode1.Text = "lblEqtOtherCode1"
        '
        'txtEqtOC1
        '
        Me.txtEqtOC1.Location = New System.Drawing.Point(607, 187)
        Me.txtEqtOC1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtEqtOC1.Name = "txtEqtOC1"
        Me.txtEqtOC1.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtEqtOC1.Properties.Appearance.Options.UseBackColor = True
        Me.txtEqtOC1.Properties.MaxLength = 20
        Me.txtEqtOC1.Size = New System.Drawing.Size(175, 22)
        Me.txtEqtOC1.TabIndex = 13
        '
        'lblEqtStockExchg
        '
        Me.lblEqtStockExchg.Location = New System.Drawing.Point(75, 191)
        Me.lblEqtStockExchg.Margin = New System.Windows.Forms.Padding(4)
        Me.lblEqtStockExchg.Name = "lblEqtStockExchg"
        Me.lblEqtStockExchg.Size = New System.Drawing.Size(95, 16)
        Me.lblEqtStockExchg.TabIndex = 13
        Me.lblEqtStockExchg.Text = "lblEqtStockExchg"
        '
        'lblEqtTransactionCall
        '
        Me.lblEqtTransactionCall.Location = New System.Drawing.Point(75, 159)
        Me.lblEqtTransactionCall.Margin = New System.Windows.Forms.Padding(4)
        Me.lblEqtTransactionCall.Name = "lblEqtTransactionCall"
        Me.lblEqtTransactionCall.Size = New System.Drawing.Size(119, 16)
        Me.lblEqtTransactionCall.TabIndex = 11
        Me.lblEqtTransactionCall.Text = "lblEqtTransactionCall"
        '
        'txtEqtTranCall
        '
        Me.txtEqtTranCall.Location = New System.Drawing.Point(229, 155)
        Me.txtEqtTranCall.Margin = New System.Windows.Forms.Padding(4)
        Me.txtEqtTranCall.Name = "txtEqtTranCall"
        Me.txtEqtTranCall.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtEqtTranCall.Properties.Appearance.Options.UseBackColor = True
        Me.txtEqtTranCall.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtEqtTranCall.Properties.MaxLength = 15
        Me.txtEqtTranCall.Size = New System.Drawing.Size(175, 22)
        Me.txtEqtTranCall.TabIndex = 3
        ConditionValidationRule13.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule13.ErrorText = "This value is not valid"
        Me.dvpEqtP2.SetValidationRule(Me.txtEqtTranCall, ConditionValidationRule13)
        '
        'lblEqtBoard
        '
        Me.lblEqtBoard.Location = New System.Drawing.Point(75, 127)
        Me.lblEqtBoard.Margin = New System.Windows.Forms.Padding(4)
        Me.lblEqtBoard.Name = "lblEqtBoard"
        Me.lblEqtBoard.Size = New System.Drawing.Size(64, 16)
        Me.lblEqtBoard.TabIndex = 9
        Me.lblEqtBoard.Text = "lblEqtBoard"
        '
        'lblEqtUnitTrust
        '
        Me.lblEqtUnitTrust.Location = New System.Drawing.Point(75, 95)
        Me.lblEqtUnitTrust.Margin = New System.Windows.Forms.Padding(4)
        Me.lblEqtUnitTrust.Name = "lblEqtUnitTrust"
        Me.lblEqtUnitTrust.Size = New System.Drawing.Size(83, 16)
        Me.lblEqtUnitTrust.TabIndex = 7
        Me.lblEqtUnitTrust.Text = "lblEqtUnitTrust"
        '
        'txtEqtPaidUpCap
        '
        Me.txtEqtPaidUpCap.EditValue = ""
        Me.txtEqtPaidUpCap.Location = New System.Drawing.Point(229, 59)
        Me.txtEqtPaidUpCap.Margin = New System.Windows.Forms.Padding(4)
        Me.txtEqtPaidUpCap.Name = "txtEqtPaidUpCap"
        Me.txtEqtPaidUpCap.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtEqtPaidUpCap.Properties.Appearance.Options.UseBackColor = True
        Me.txtEqtPaidUpCap.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtEqtPaidUpCap.Size = New System.Drawing.Size(175, 22)
        Me.txtEqtPaidUpCap.TabIndex = 0
        ConditionValidationRule14.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule14.ErrorText = "This value is not valid"
        Me.dvpEqtP2.SetValidationRule(Me.txtEqtPaidUpCap, ConditionValidationRule14)
        '
        'lblEqtPaidUpCapital
        '
        Me.lblEqtPaidUpCapital.Location = New System.Drawing.Point(75, 63)
        Me.lblEqtPaidUpCapital.Margin = New System.Windows.Forms.Padding(4)
        Me.lblEqtPaidUpCapital.Name = "lblEqtPaidUpCapital"
        Me.lblEqtPaidUpCapital.Size = New System.Drawing.Size(109, 16)
        Me.lblEqtPaidUpCapital.TabIndex = 4
        Me.lblEqtPaidUpCapital.Text = "lblEqtPaidUpCapital"
        '
        'DerMain
        '
        Me.DerMain.Controls.Add(Me.gcDer)
        Me.DerMain.DescriptionText = ""
        Me.DerMain.Margin = New System.Windows.Forms.Padding(4)
        Me.DerMain.Name = "DerMain"
        Me.DerMain.Size = New System.Drawing.Size(925, 543)
        Me.DerMain.Text = "DerMainText"
        '
        'gcDer
        '
        Me.gcDer.Controls.Add(Me.CmbDerCommAssetClass)
        Me.gcDer.Controls.Add(Me.lblDevCommAssetClass)
        Me.gcDer.Controls.Add(Me.cmbDerValMethod)
        Me.gcDer.Controls.Add(Me.lblDevValMethod)
        Me.gcDer.Controls.Add(Me.lblDevComplianceAssetClass)
        Me.gcDer.Controls.Add(Me.CmbDerComplianceAssetClass)
        Me.gcDer.Controls.Add(Me.CmbDerStockCycle)
        Me.gcDer.Controls.Add(Me.lblDerDeclare)
        Me.gcDer.Controls.Add(Me.CmbDerDeclare)
        Me.gcDer.Controls.Add(Me.lblDevIDSource)
        Me.gcDer.Controls.Add(Me.CmbDerIDSource)
        Me.gcDer.Controls.Add(Me.lblDevIssuerCode)
        Me.gcDer.Controls.Add(Me.cmbDerIssuerCode)
        Me.gcDer.Controls.Add(Me.CmbDerExchange)
        Me.gcDer.Controls.Add(Me.CmbDerCountryID)
        Me.gcDer.Controls.Add(Me.CmbDerAccType)
        Me.gcDer.Controls.Add(Me.CmbDerAssetClass)
        Me.gcDer.Controls.Add(Me.calDerRebatableRate)
        Me.gcDer.Controls.Add(Me.lblDevRebatableRate)
        Me.gcDer.Controls.Add(Me.CmbDerRebatableFlag)
        Me.gcDer.Controls.Add(Me.lblDevRebatableFlag)
        Me.gcDer.Controls.Add(Me.CmbDerType)
        Me.gcDer.Controls.Add(Me.CmbDerCurCode)
        Me.gcDer.Controls.Add(Me.CmbDerCPCode)
        Me.gcDer.Controls.Add(Me.lblDevISINCode)
        Me.gcDer.Controls.Add(Me.txtDerISINCode)
        Me.gcDer.Controls.Add(Me.CmbDerIslamicFlag)
        Me.gcDer.Controls.Add(Me.lblDevIslamicFlag)
        Me.gcDer.Controls.Add(Me.lblDevListed)
        Me.gcDer.Controls.Add(Me.CmbDerListedFlag)
        Me.gcDer.Controls.Add(Me.lblDevStockCycle)
        Me.gcDer.Controls.Add(Me.lblDevCountryID)
        Me.gcDer.Controls.Add(Me.lblDevAssetClass)
        Me.gcDer.Controls.Add(Me.lblDevAccountType)
        Me.gcDer.Controls.Add(Me.lblDevExchange)
        Me.gcDer.Controls.Add(Me.lblDevType)
        Me.gcDer.Controls.Add(Me.lblDevStockCurrency)
        Me.gcDer.Controls.Add(Me.lblDevCounterPartyCode)
        Me.gcDer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcDer.Location = New System.Drawing.Point(0, 0)
        Me.gcDer.Margin = New System.Windows.Forms.Padding(4)
        Me.gcDer.Name = "gcDer"
        Me.gcDer.Size = New System.Drawing.Size(925, 543)
        Me.gcDer.TabIndex = 0
        Me.gcDer.Text = "gcDer"
        '
        'CmbDerCommAssetClass
        '
        Me.CmbDerCommAssetClass.Location = New System.Drawing.Point(271, 148)
        Me.CmbDerCommAssetClass.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbDerCommAssetClass.Name = "CmbDerCommAssetClass"
        Me.CmbDerCommAssetClass.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbDerCommAssetClass.Properties.Appearance.Options.UseBackColor = True
        Me.CmbDerCommAssetClass.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbDerCommAssetClass.Properties.DropDownRows = 8
        Me.CmbDerCommAssetClass.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbDerCommAssetClass.Properties.HotTrackItems = False
        Me.CmbDerCommAssetClass.Properties.NullText = ""
        Me.CmbDerCommAssetClass.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbDerCommAssetClass.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbDerCommAssetClass.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbDerCommAssetClass.Size = New System.Drawing.Size(175, 22)
        Me.CmbDerCommAssetClass.TabIndex = 4
        ConditionValidationRule15.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule15.ErrorText = "This value is not valid"
        Me.dvpDerMain.SetValidationRule(Me.CmbDerCommAssetClass, ConditionValidationRule15)
        '
        'lblDevCommAssetClass
        '
        Me.lblDevCommAssetClass.Location = New System.Drawing.Point(90, 150)
        Me.lblDevCommAssetClass.Margin = New System.Windows.Forms.Padding(4)
        Me.lblDevCommAssetClass.Name = "lblDevCommAssetClass"
        Me.lblDevCommAssetClass.Size = New System.Drawing.Size(132, 16)
        Me.lblDevCommAssetClass.TabIndex = 44
        Me.lblDevCommAssetClass.Text = "lblDevCommAssetClass"
        '
        'cmbDerValMethod
        '
        Me.cmbDerValMethod.Location = New System.Drawing.Point(657, 207)
        Me.cmbDerValMethod.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbDerValMethod.Name = "cmbDerValMethod"
        Me.cmbDerValMethod.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbDerValMethod.Properties.Appearance.Options.UseBackColor = True
        Me.cmbDerValMethod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.cmbDerValMethod.Properties.DropDownRows = 8
        Me.cmbDerValMethod.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbDerValMethod.Properties.HotTrackItems = False
        Me.cmbDerValMethod.Properties.NullText = ""
        Me.cmbDerValMethod.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbDerValMethod.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbDerValMethod.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbDerValMethod.Size = New System.Drawing.Size(175, 22)
        Me.cmbDerValMethod.TabIndex = 19
        ConditionValidationRule16.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule16.ErrorText = "This value is not valid"
        Me.dvpDerMain.SetValidationRule(Me.cmbDerValMethod, ConditionValidationRule16)
        '
        'lblDevValMethod
        '
        Me.lblDevValMethod.Location = New System.Drawing.Point(524, 217)
        Me.lblDevValMethod.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.lblDevValMethod.Name = "lblDevValMethod"
        Me.lblDevValMethod.Size = New System.Drawing.Size(94, 16)
        Me.lblDevValMethod.TabIndex = 43
        Me.lblDevValMethod.Text = "lblDevValMethod"
        '
        'lblDevComplianceAssetClass
        '
        Me.lblDevComplianceAssetClass.Location = New System.Drawing.Point(90, 119)
        Me.lblDevComplianceAssetClass.Margin = New System.Windows.Forms.Padding(4)
        Me.lblDevComplianceAssetClass.Name = "lblDevComplianceAssetClass"
        Me.lblDevComplianceAssetClass.Size = New System.Drawing.Size(161, 16)
        Me.lblDevComplianceAssetClass.TabIndex = 41
        Me.lblDevComplianceAssetClass.Text = "lblDevComplianceAssetClass"
        '
        'CmbDerComplianceAssetClass
        '
        Me.CmbDerComplianceAssetClass.Location = New System.Drawing.Point(271, 116)
        Me.CmbDerComplianceAssetClass.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbDerComplianceAssetClass.Name = "CmbDerComplianceAssetClass"
        Me.CmbDerComplianceAssetClass.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbDerComplianceAssetClass.Properties.Appearance.Options.UseBackColor = True
        Me.CmbDerComplianceAssetClass.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.CmbDerComplianceAssetClass.Properties.DropDownRows = 8
        Me.CmbDerComplianceAssetClass.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbDerComplianceAssetClass.Properties.HotTrackItems = False
        Me.CmbDerComplianceAssetClass.Properties.NullText = ""
        Me.CmbDerComplianceAssetClass.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbDerComplianceAssetClass.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbDerComplianceAssetClass.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbDerComplianceAssetClass.Size = New System.Drawing.Size(175, 22)
        Me.CmbDerComplianceAssetClass.TabIndex = 3
        ConditionValidationRule17.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule17.ErrorText = "This value is not valid"
        Me.dvpDerMain.SetValidationRule(Me.CmbDerComplianceAssetClass, ConditionValidationRule17)
        '
        'CmbDerStockCycle
        '
        Me.CmbDerStockCycle.Location = New System.Drawing.Point(271, 337)
        Me.CmbDerStockCycle.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbDerStockCycle.Name = "CmbDerStockCycle"
        Me.CmbDerStockCycle.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbDerStockCycle.Properties.Appearance.Options.UseBackColor = True
        Me.CmbDerStockCycle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbDerStockCycle.Properties.DropDownRows = 8
        Me.CmbDerStockCycle.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbDerStockCycle.Properties.HotTrackItems = False
        Me.CmbDerStockCycle.Properties.NullText = ""
        Me.CmbDerStockCycle.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbDerStockCycle.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbDerStockCycle.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbDerStockCycle.Size = New System.Drawing.Size(175, 22)
        Me.CmbDerStockCycle.TabIndex = 10
        ConditionValidationRule18.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule18.ErrorText = "This value is not valid"
        Me.dvpDerMain.SetValidationRule(Me.CmbDerStockCycle, ConditionValidationRule18)
        '
        'lblDerDeclare
        '
        Me.lblDerDeclare.Location = New System.Drawing.Point(524, 86)
        Me.lblDerDeclare.Margin = New System.Windows.Forms.Padding(4)
        Me.lblDerDeclare.Name = "lblDerDeclare"
        Me.lblDerDeclare.Size = New System.Drawing.Size(76, 16)
        Me.lblDerDeclare.TabIndex = 39
        Me.lblDerDeclare.Text = "lblDerDeclare"
        '
        'CmbDerDeclare
        '
        Me.CmbDerDeclare.Location = New System.Drawing.Point(657, 81)
        Me.CmbDerDeclare.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbDerDeclare.Name = "CmbDerDeclare"
        Me.CmbDerDeclare.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbDerDeclare.Properties.Appearance.Options.UseBackColor = True
        Me.CmbDerDeclare.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbDerDeclare.Size = New System.Drawing.Size(146, 22)
        Me.CmbDerDeclare.TabIndex = 15
        '
        'lblDevIDSource
        '
        Me.lblDevIDSource.Location = New System.Drawing.Point(524, 150)
    End Sub
End Class
