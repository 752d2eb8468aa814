Partial Class UcUTFHomeIncomeDistEvent
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcUTFHomeIncomeDistEvent))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip15 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem15 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip16 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem16 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip17 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem17 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip18 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem18 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem18 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip19 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem19 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem19 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip20 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem20 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem20 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip21 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem21 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem21 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip22 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem22 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem22 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip23 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem23 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem23 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip24 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem24 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem24 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        LabelControl11.Margin = New Padding(4, 3, 4, 3)
        LabelControl11.Name = "LabelControl11"
        LabelControl11.Size = New Size(128, 19)
        LabelControl11.TabIndex = 182
        LabelControl11.Text = "Withholding Tax^"
        CalcWTHTaxAmt.Location = New Point(891, 550)
        CalcWTHTaxAmt.Margin = New Padding(4, 3, 4, 3)
        CalcWTHTaxAmt.Name = "CalcWTHTaxAmt"
        CalcWTHTaxAmt.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        CalcWTHTaxAmt.Properties.Appearance.Options.UseBackColor = True
        CalcWTHTaxAmt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        CalcWTHTaxAmt.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        CalcWTHTaxAmt.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CalcWTHTaxAmt.Size = New Size(172, 26)
        ToolTipTitleItem1.Text = "Foreign Taxation"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Please Enter Foreign Taxation Amount"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        CalcWTHTaxAmt.SuperTip = SuperToolTip1
        CalcWTHTaxAmt.TabIndex = 32
        CalcWTHTax.Enabled = False
        CalcWTHTax.Location = New Point(891, 479)
        CalcWTHTax.Margin = New Padding(4, 3, 4, 3)
        CalcWTHTax.Name = "CalcWTHTax"
        CalcWTHTax.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        CalcWTHTax.Properties.Appearance.Options.UseBackColor = True
        CalcWTHTax.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        CalcWTHTax.Properties.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        CalcWTHTax.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CalcWTHTax.Size = New Size(172, 26)
        ToolTipTitleItem2.Text = "Withholding Tax"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Withholding Tax on Account Category's Distribution Withholding Tax Flag = 1 on Se" &
    "lected Fund Type"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        CalcWTHTax.SuperTip = SuperToolTip2
        CalcWTHTax.TabIndex = 30
        LabelControl9.Location = New Point(681, 484)
        LabelControl9.Margin = New Padding(4, 3, 4, 3)
        LabelControl9.Name = "LabelControl9"
        LabelControl9.Size = New Size(164, 19)
        LabelControl9.TabIndex = 178
        LabelControl9.Text = "Withholding Tax Rate^"
        calcGDistPerUnit.Location = New Point(249, 478)
        calcGDistPerUnit.Margin = New Padding(4, 3, 4, 3)
        calcGDistPerUnit.Name = "calcGDistPerUnit"
        calcGDistPerUnit.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        calcGDistPerUnit.Properties.Appearance.Options.UseBackColor = True
        calcGDistPerUnit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        calcGDistPerUnit.Properties.DisplayFormat.FormatString = "#,##0.000000;(#,##0.000000);0.000000"
        calcGDistPerUnit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        calcGDistPerUnit.Size = New Size(172, 26)
        ToolTipTitleItem3.Text = "Distribution Per Unit (Gross Distribution)"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Please Enter Distribution Per Unit (Gross Distribution)"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        calcGDistPerUnit.SuperTip = SuperToolTip3
        calcGDistPerUnit.TabIndex = 14
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule1.ErrorText = "Distribution Per Unit Cannot be Zero "
        ConditionValidationRule1.Value1 = "0"
        DxValidationEvent.SetValidationRule(calcGDistPerUnit, ConditionValidationRule1)
        LabelControl8.Location = New Point(39, 485)
        LabelControl8.Margin = New Padding(4, 3, 4, 3)
        LabelControl8.Name = "LabelControl8"
        LabelControl8.Size = New Size(201, 19)
        LabelControl8.TabIndex = 176
        LabelControl8.Text = "Distribution Per Unit (Gross)"
        lblExDate.Location = New Point(39, 343)
        lblExDate.Margin = New Padding(4, 3, 4, 3)
        lblExDate.Name = "lblExDate"
        lblExDate.Size = New Size(54, 19)
        lblExDate.TabIndex = 174
        lblExDate.Text = "Ex Date"
        dtpEntitlementDate.EditValue = Nothing
        dtpEntitlementDate.Location = New Point(249, 304)
        dtpEntitlementDate.Margin = New Padding(4, 1, 4, 1)
        dtpEntitlementDate.Name = "dtpEntitlementDate"
        dtpEntitlementDate.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        dtpEntitlementDate.Properties.Appearance.Options.UseBackColor = True
        dtpEntitlementDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtpEntitlementDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        dtpEntitlementDate.Size = New Size(172, 26)
        ToolTipTitleItem4.Text = "Entitlement Date"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Please Enter Entitlement Date"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        dtpEntitlementDate.SuperTip = SuperToolTip4
        dtpEntitlementDate.TabIndex = 9
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        DxValidationEvent.SetValidationRule(dtpEntitlementDate, ConditionValidationRule2)
        LabelControl3.Location = New Point(680, 60)
        LabelControl3.Margin = New Padding(4, 3, 4, 3)
        LabelControl3.Name = "LabelControl3"
        LabelControl3.Size = New Size(157, 19)
        LabelControl3.TabIndex = 172
        LabelControl3.Text = "Reinvestment Amount"
        cmbDistType.Location = New Point(249, 164)
        cmbDistType.Margin = New Padding(4, 3, 4, 3)
        cmbDistType.Name = "cmbDistType"
        CType(cmbDistType.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        cmbDistType.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        cmbDistType.Properties.Appearance.Options.UseBackColor = True
        cmbDistType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        cmbDistType.Properties.DropDownRows = 8
        cmbDistType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        cmbDistType.Properties.HotTrackItems = False
        cmbDistType.Properties.NullText = ""
        cmbDistType.Properties.PopupWidth = 523
        cmbDistType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoSuggest
        cmbDistType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        cmbDistType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        cmbDistType.Size = New Size(172, 26)
        ToolTipTitleItem5.Text = "Distribution Type"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Please Select Distribution Type"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        cmbDistType.SuperTip = SuperToolTip5
        cmbDistType.TabIndex = 5
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "Please Enter Dist Type"
        DxValidationEvent.SetValidationRule(cmbDistType, ConditionValidationRule3)
        calcTotUnits.Enabled = False
        calcTotUnits.Location = New Point(249, 550)
        calcTotUnits.Margin = New Padding(4, 3, 4, 3)
        calcTotUnits.Name = "calcTotUnits"
        calcTotUnits.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        calcTotUnits.Properties.Appearance.Options.UseBackColor = True
        calcTotUnits.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        calcTotUnits.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        calcTotUnits.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        calcTotUnits.Size = New Size(172, 26)
        ToolTipTitleItem6.Text = "Total Units"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Total No. of Units Entitle for Distribution"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        calcTotUnits.SuperTip = SuperToolTip6
        calcTotUnits.TabIndex = 16
        LabelControl2.Location = New Point(39, 554)
        LabelControl2.Margin = New Padding(4, 3, 4, 3)
        LabelControl2.Name = "LabelControl2"
        LabelControl2.Size = New Size(77, 19)
        LabelControl2.TabIndex = 57
        LabelControl2.Text = "Total Units"
        calcReInvestAmt.Location = New Point(891, 58)
        calcReInvestAmt.Margin = New Padding(4, 3, 4, 3)
        calcReInvestAmt.Name = "calcReInvestAmt"
        calcReInvestAmt.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        calcReInvestAmt.Properties.Appearance.Options.UseBackColor = True
        calcReInvestAmt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        calcReInvestAmt.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        calcReInvestAmt.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        calcReInvestAmt.Size = New Size(172, 26)
        ToolTipTitleItem7.Text = "Reinvestment Amount"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Please Enter Reinvestment Amount"
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        calcReInvestAmt.SuperTip = SuperToolTip7
        calcReInvestAmt.TabIndex = 18
        calcForTaxation.Location = New Point(891, 305)
        calcForTaxation.Margin = New Padding(4, 3, 4, 3)
        calcForTaxation.Name = "calcForTaxation"
        calcForTaxation.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        calcForTaxation.Properties.Appearance.Options.UseBackColor = True
        calcForTaxation.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        calcForTaxation.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        calcForTaxation.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        calcForTaxation.Size = New Size(172, 26)
        ToolTipTitleItem8.Text = "Foreign Taxation"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Please Enter Foreign Taxation Amount"
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        calcForTaxation.SuperTip = SuperToolTip8
        calcForTaxation.TabIndex = 25
        lblForTaxation.Location = New Point(681, 308)
        lblForTaxation.Margin = New Padding(4, 3, 4, 3)
        lblForTaxation.Name = "lblForTaxation"
        lblForTaxation.Size = New Size(119, 19)
        lblForTaxation.TabIndex = 54
        lblForTaxation.Text = "Foreign Taxation"
        calcLocTaxation.Location = New Point(891, 269)
        calcLocTaxation.Margin = New Padding(4, 3, 4, 3)
        calcLocTaxation.Name = "calcLocTaxation"
        calcLocTaxation.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        calcLocTaxation.Properties.Appearance.Options.UseBackColor = True
        calcLocTaxation.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        calcLocTaxation.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        calcLocTaxation.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        calcLocTaxation.Size = New Size(172, 26)
        ToolTipTitleItem9.Text = "Local Taxation"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Please Enter Local Taxation Amount"
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        SuperToolTip9.Items.Add(ToolTipItem9)
        calcLocTaxation.SuperTip = SuperToolTip9
        calcLocTaxation.TabIndex = 24
        lblLocTaxation.Location = New Point(681, 275)
        lblLocTaxation.Margin = New Padding(4, 3, 4, 3)
        lblLocTaxation.Name = "lblLocTaxation"
        lblLocTaxation.Size = New Size(102, 19)
        lblLocTaxation.TabIndex = 52
        lblLocTaxation.Text = "Local Taxation"
        calcNetDist.Enabled = False
        calcNetDist.Location = New Point(891, 586)
        calcNetDist.Margin = New Padding(4, 3, 4, 3)
        calcNetDist.Name = "calcNetDist"
        calcNetDist.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        calcNetDist.Properties.Appearance.Options.UseBackColor = True
        calcNetDist.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        calcNetDist.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        calcNetDist.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        calcNetDist.Size = New Size(172, 26)
        ToolTipTitleItem10.Text = "Net Distribution Amount"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "Net Distribution Amount" & vbCrLf
        SuperToolTip10.Items.Add(ToolTipTitleItem10)
        SuperToolTip10.Items.Add(ToolTipItem10)
        calcNetDist.SuperTip = SuperToolTip10
        calcNetDist.TabIndex = 33
        lblNetDist.Location = New Point(681, 588)
        lblNetDist.Margin = New Padding(4, 3, 4, 3)
        lblNetDist.Name = "lblNetDist"
        lblNetDist.Size = New Size(111, 19)
        lblNetDist.TabIndex = 50
        lblNetDist.Text = "Net Distribution"
        Panel4.Controls.Add(btnHolDetails)
        Panel4.Controls.Add(BtnSave)
        Panel4.Controls.Add(BtnReset)
        Panel4.Controls.Add(LabelControl10)
        Panel4.Controls.Add(lblRemarks)
        Panel4.Dock = DockStyle.Bottom
        Panel4.Location = New Point(0, 745)
        Panel4.Margin = New Padding(4, 3, 4, 3)
        Panel4.Name = "Panel4"
        Panel4.Size = New Size(2305, 105)
        Panel4.TabIndex = 47
        btnHolDetails.Dock = DockStyle.Right
        btnHolDetails.ImageOptions.Image = CType(resources.GetObject("btnHolDetails.ImageOptions.Image"), System.Drawing.Image)
        btnHolDetails.Location = New Point(1868, 0)
        btnHolDetails.Margin = New Padding(4, 1, 4, 1)
        btnHolDetails.Name = "btnHolDetails"
        btnHolDetails.Size = New Size(170, 105)
        ToolTipTitleItem11.Text = "Holding Details"
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = "Click Here to Check Account's Holding Units that Entitle for the Distribution"
        SuperToolTip11.Items.Add(ToolTipTitleItem11)
        SuperToolTip11.Items.Add(ToolTipItem11)
        btnHolDetails.SuperTip = SuperToolTip11
        btnHolDetails.TabIndex = 35
        btnHolDetails.Text = "Holding Details"
        BtnSave.Dock = DockStyle.Right
        BtnSave.ImageOptions.Image = CType(resources.GetObject("BtnSave.ImageOptions.Image"), System.Drawing.Image)
        BtnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        BtnSave.Location = New Point(2038, 0)
        BtnSave.Margin = New Padding(4, 3, 4, 3)
        BtnSave.Name = "BtnSave"
        BtnSave.Size = New Size(150, 105)
        ToolTipTitleItem12.Text = "Save"
        ToolTipItem12.Text = "Click Here to Save Event"
        SuperToolTip12.Items.Add(ToolTipTitleItem12)
        SuperToolTip12.Items.Add(ToolTipItem12)
        BtnSave.SuperTip = SuperToolTip12
        BtnSave.TabIndex = 36
        BtnSave.Text = "Save"
        BtnReset.AccessibleRole = AccessibleRole.None
        BtnReset.Dock = DockStyle.Right
        BtnReset.Enabled = False
        BtnReset.ImageOptions.Image = CType(resources.GetObject("BtnReset.ImageOptions.Image"), System.Drawing.Image)
        BtnReset.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        BtnReset.Location = New Point(2188, 0)
        BtnReset.Margin = New Padding(4, 3, 4, 3)
        BtnReset.Name = "BtnReset"
        BtnReset.Size = New Size(117, 105)
        ToolTipTitleItem13.Text = "Reset"
        ToolTipItem13.Text = "Click to Reset the Screen"
        SuperToolTip13.Items.Add(ToolTipTitleItem13)
        SuperToolTip13.Items.Add(ToolTipItem13)
        BtnReset.SuperTip = SuperToolTip13
        BtnReset.TabIndex = 37
        BtnReset.Text = "Reset"
        LabelControl10.Appearance.Font = New Font("Tahoma", 7.8F, FontStyle.Italic)
        LabelControl10.Appearance.ForeColor = Color.RoyalBlue
        LabelControl10.Appearance.Options.UseFont = True
        LabelControl10.Appearance.Options.UseForeColor = True
        LabelControl10.Location = New Point(39, 58)
        LabelControl10.Margin = New Padding(4, 3, 4, 3)
        LabelControl10.Name = "LabelControl10"
        LabelControl10.Size = New Size(1049, 19)
        LabelControl10.TabIndex = 180
        LabelControl10.Text = "^ Withholding tax will be calculated for Fund Category (Fund CAT SDF) with Distri" &
    "bution Withholding Tax Flag = 1 and Withholding Tax Rate <> 0"
        lblRemarks.Appearance.Font = New Font("Tahoma", 7.8F, FontStyle.Italic)
        lblRemarks.Appearance.ForeColor = Color.RoyalBlue
        lblRemarks.Appearance.Options.UseFont = True
        lblRemarks.Appearance.Options.UseForeColor = True
        lblRemarks.Location = New Point(39, 31)
        lblRemarks.Margin = New Padding(4, 3, 4, 3)
        lblRemarks.Name = "lblRemarks"
        lblRemarks.Size = New Size(418, 19)
        lblRemarks.TabIndex = 175
        lblRemarks.Text = "* Please leave reinvestment price as 0 if price is not known"
        chkReinvest.Enabled = False
        chkReinvest.Location = New Point(1194, 113)
        chkReinvest.Margin = New Padding(4, 3, 4, 3)
        chkReinvest.Name = "chkReinvest"
        chkReinvest.Properties.Caption = "Reinvest"
        chkReinvest.Size = New Size(166, 25)
        ToolTipTitleItem14.Text = "Reinvestment?"
        ToolTipItem14.LeftIndent = 6
        ToolTipItem14.Text = "Check here if reinvested"
        SuperToolTip14.Items.Add(ToolTipTitleItem14)
        SuperToolTip14.Items.Add(ToolTipItem14)
        chkReinvest.SuperTip = SuperToolTip14
        chkReinvest.TabIndex = 12
        chkReinvest.Visible = False
        lblReinvestDate.Location = New Point(681, 98)
        lblReinvestDate.Margin = New Padding(4, 3, 4, 3)
        lblReinvestDate.Name = "lblReinvestDate"
        lblReinvestDate.Size = New Size(132, 19)
        lblReinvestDate.TabIndex = 45
        lblReinvestDate.Text = "Reinvestment Date"
        dtpReInvestDate.EditValue = Nothing
        dtpReInvestDate.Location = New Point(891, 94)
        dtpReInvestDate.Margin = New Padding(4, 1, 4, 1)
        dtpReInvestDate.Name = "dtpReInvestDate"
        dtpReInvestDate.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        dtpReInvestDate.Properties.Appearance.Options.UseBackColor = True
        dtpReInvestDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtpReInvestDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        dtpReInvestDate.Size = New Size(172, 26)
        ToolTipTitleItem15.Text = "Reinvestment Date"
        ToolTipItem15.LeftIndent = 6
        ToolTipItem15.Text = "Please Enter Reinvestment Date"
        SuperToolTip15.Items.Add(ToolTipTitleItem15)
        SuperToolTip15.Items.Add(ToolTipItem15)
        dtpReInvestDate.SuperTip = SuperToolTip15
        dtpReInvestDate.TabIndex = 19
        calcNonTaxInc.Location = New Point(891, 376)
        calcNonTaxInc.Margin = New Padding(4, 3, 4, 3)
        calcNonTaxInc.Name = "calcNonTaxInc"
        calcNonTaxInc.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        calcNonTaxInc.Properties.Appearance.Options.UseBackColor = True
        calcNonTaxInc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        calcNonTaxInc.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        calcNonTaxInc.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        calcNonTaxInc.Size = New Size(172, 26)
        ToolTipTitleItem16.Text = "Non-taxable Income"
        ToolTipItem16.LeftIndent = 6
        ToolTipItem16.Text = "Please Enter Non-taxable Income Amount"
        SuperToolTip16.Items.Add(ToolTipTitleItem16)
        SuperToolTip16.Items.Add(ToolTipItem16)
        calcNonTaxInc.SuperTip = SuperToolTip16
        calcNonTaxInc.TabIndex = 27
        LabelControl7.Location = New Point(681, 377)
        LabelControl7.Margin = New Padding(4, 3, 4, 3)
        LabelControl7.Name = "LabelControl7"
        LabelControl7.Size = New Size(148, 19)
        LabelControl7.TabIndex = 42
        LabelControl7.Text = "Non-Taxable Income"
        calcNonAllowExp.Location = New Point(891, 339)
        calcNonAllowExp.Margin = New Padding(4, 3, 4, 3)
        calcNonAllowExp.Name = "calcNonAllowExp"
        calcNonAllowExp.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        calcNonAllowExp.Properties.Appearance.Options.UseBackColor = True
        calcNonAllowExp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        calcNonAllowExp.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        calcNonAllowExp.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        calcNonAllowExp.Size = New Size(172, 26)
        ToolTipTitleItem17.Text = "Non-allowable Expenses"
        ToolTipItem17.LeftIndent = 6
        ToolTipItem17.Text = "Please Enter Non-allowable Expenses"
        SuperToolTip17.Items.Add(ToolTipTitleItem17)
        SuperToolTip17.Items.Add(ToolTipItem17)
        calcNonAllowExp.SuperTip = SuperToolTip17
        calcNonAllowExp.TabIndex = 26
        LabelControl6.Location = New Point(681, 345)
        LabelControl6.Margin = New Padding(4, 3, 4, 3)
        LabelControl6.Name = "LabelControl6"
        LabelControl6.Size = New Size(174, 19)
        LabelControl6.TabIndex = 40
        LabelControl6.Text = "Non-Allowable Expenses"
        calcTaxIncome.Location = New Point(891, 199)
        calcTaxIncome.Margin = New Padding(4, 3, 4, 3)
        calcTaxIncome.Name = "calcTaxIncome"
        calcTaxIncome.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        calcTaxIncome.Properties.Appearance.Options.UseBackColor = True
        calcTaxIncome.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        calcTaxIncome.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        calcTaxIncome.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        calcTaxIncome.Size = New Size(172, 26)
        ToolTipTitleItem18.Text = "Taxable Income"
        ToolTipItem18.LeftIndent = 6
        ToolTipItem18.Text = "Please Enter Taxable Income Amount"
        SuperToolTip18.Items.Add(ToolTipTitleItem18)
        SuperToolTip18.Items.Add(ToolTipItem18)
        calcTaxIncome.SuperTip = SuperToolTip18
        calcTaxIncome.TabIndex = 22
        LabelControl5.Location = New Point(681, 205)
        LabelControl5.Margin = New Padding(4, 3, 4, 3)
        LabelControl5.Name = "LabelControl5"
        LabelControl5.Size = New Size(113, 19)
        LabelControl5.TabIndex = 38
        LabelControl5.Text = "Taxable Income"
        lblPayDate.Location = New Point(39, 415)
        lblPayDate.Margin = New Padding(4, 3, 4, 3)
        lblPayDate.Name = "lblPayDate"
        lblPayDate.Size = New Size(98, 19)
        lblPayDate.TabIndex = 37
        lblPayDate.Text = "Payment Date"
        dtpPayDate.EditValue = Nothing
        dtpPayDate.Location = New Point(249, 409)
        dtpPayDate.Margin = New Padding(4, 1, 4, 1)
        dtpPayDate.Name = "dtpPayDate"
        dtpPayDate.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        dtpPayDate.Properties.Appearance.Options.UseBackColor = True
        dtpPayDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtpPayDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        dtpPayDate.Size = New Size(172, 26)
        ToolTipTitleItem19.Text = "Payment Date"
        ToolTipItem19.LeftIndent = 6
        ToolTipItem19.Text = "Please Enter Payment Date"
        SuperToolTip19.Items.Add(ToolTipTitleItem19)
        SuperToolTip19.Items.Add(ToolTipItem19)
        dtpPayDate.SuperTip = SuperToolTip19
        dtpPayDate.TabIndex = 12
        txtDistNo.Location = New Point(249, 199)
        txtDistNo.Margin = New Padding(4, 1, 4, 1)
        txtDistNo.Name = "txtDistNo"
        txtDistNo.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        txtDistNo.Properties.Appearance.Options.UseBackColor = True
        txtDistNo.Size = New Size(172, 26)
        ToolTipTitleItem20.Text = "Distributio No."
        ToolTipItem20.LeftIndent = 6
        ToolTipItem20.Text = "Please Enter Distribution No."
        SuperToolTip20.Items.Add(ToolTipTitleItem20)
        SuperToolTip20.Items.Add(ToolTipItem20)
        txtDistNo.SuperTip = SuperToolTip20
        txtDistNo.TabIndex = 6
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "Please Enter Distribution No."
        DxValidationEvent.SetValidationRule(txtDistNo, ConditionValidationRule4)
        lblDistNo.Location = New Point(39, 203)
        lblDistNo.Margin = New Padding(4, 3, 4, 3)
        lblDistNo.Name = "lblDistNo"
        lblDistNo.Size = New Size(112, 19)
        lblDistNo.TabIndex = 34
        lblDistNo.Text = "Distribution No."
        lblDistType.Location = New Point(39, 168)
        lblDistType.Margin = New Padding(4, 3, 4, 3)
        lblDistType.Name = "lblDistType"
        lblDistType.Size = New Size(122, 19)
        lblDistType.TabIndex = 32
        lblDistType.Text = "Distribution Type"
        chkNewEvent.Location = New Point(446, 60)
        chkNewEvent.Margin = New Padding(4, 3, 4, 3)
        chkNewEvent.Name = "chkNewEvent"
        chkNewEvent.Properties.Caption = "New Event"
        chkNewEvent.Size = New Size(166, 25)
        ToolTipTitleItem21.Text = "New Event"
        ToolTipItem21.LeftIndent = 6
        ToolTipItem21.Text = "Check here for new distribution event"
        SuperToolTip21.Items.Add(ToolTipTitleItem21)
        SuperToolTip21.Items.Add(ToolTipItem21)
        chkNewEvent.SuperTip = SuperToolTip21
        chkNewEvent.TabIndex = 2
        calcTaxRate.Location = New Point(891, 235)
        calcTaxRate.Margin = New Padding(4, 3, 4, 3)
        calcTaxRate.Name = "calcTaxRate"
        calcTaxRate.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        calcTaxRate.Properties.Appearance.Options.UseBackColor = True
        calcTaxRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        calcTaxRate.Properties.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        calcTaxRate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        calcTaxRate.Size = New Size(172, 26)
        ToolTipTitleItem22.Text = "Tax Rate"
        ToolTipItem22.LeftIndent = 6
        ToolTipItem22.Text = "Please Enter Tax Rate"
        SuperToolTip22.Items.Add(ToolTipTitleItem22)
        SuperToolTip22.Items.Add(ToolTipItem22)
        calcTaxRate.SuperTip = SuperToolTip22
        calcTaxRate.TabIndex = 23
        calcDistPerUnit.Location = New Point(249, 514)
        calcDistPerUnit.Margin = New Padding(4, 3, 4, 3)
        calcDistPerUnit.Name = "calcDistPerUnit"
        calcDistPerUnit.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        calcDistPerUnit.Properties.Appearance.Options.UseBackColor = True
        calcDistPerUnit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        calcDistPerUnit.Properties.DisplayFormat.FormatString = "#,##0.000000;(#,##0.000000);0.000000"
        calcDistPerUnit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        calcDistPerUnit.Size = New Size(172, 26)
        ToolTipTitleItem23.Text = "Distribution Per Unit (Net Distribution)"
        ToolTipItem23.LeftIndent = 6
        ToolTipItem23.Text = "Please Enter Distribution Per Unit (Net Distribution)"
        SuperToolTip23.Items.Add(ToolTipTitleItem23)
        SuperToolTip23.Items.Add(ToolTipItem23)
        calcDistPerUnit.SuperTip = SuperToolTip23
        calcDistPerUnit.TabIndex = 15
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule5.ErrorText = "Distribution Per Unit Cannot be Zero "
        ConditionValidationRule5.Value1 = "0"
        DxValidationEvent.SetValidationRule(calcDistPerUnit, ConditionValidationRule5)
        txtStatus.Enabled = False
        txtStatus.Location = New Point(891, 621)
        txtStatus.Margin = New Padding(4, 1, 4, 1)
        txtStatus.Name = "txtStatus"
        txtStatus.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        txtStatus.Properties.Appearance.Options.UseBackColor = True
        txtStatus.Size = New Size(172, 26)
        ToolTipTitleItem24.Text = "Status"
        ToolTipItem24.LeftIndent = 6
        ToolTipItem24.Text = "Distribution Event's Status"
        SuperToolTip24.Items.Add(ToolTipTitleItem24)
        SuperToolTip24.Items.Add(ToolTipItem24)
        txtStatus.SuperTip = SuperToolTip24
        txtStatus.TabIndex = 34
        calcNewUnitPrice.Location = New Point(891, 165)
        calcNewUnitPrice.Margin = New Padding(4, 3, 4, 3)
        calcNewUnitPrice.Name = "calcNewUnitPrice"
    End Sub

End Class
