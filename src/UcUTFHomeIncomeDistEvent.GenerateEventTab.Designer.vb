Partial Class UcUTFHomeIncomeDistEvent
    Inherits DevExpress.XtraEditors.XtraUserControl

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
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
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleExpression1 As DevExpress.XtraEditors.FormatConditionRuleExpression = New DevExpress.XtraEditors.FormatConditionRuleExpression()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleExpression2 As DevExpress.XtraEditors.FormatConditionRuleExpression = New DevExpress.XtraEditors.FormatConditionRuleExpression()
        Dim GridFormatRule3 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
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
        Me.calcNewUnitPrice.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcNewUnitPrice.Properties.Appearance.Options.UseBackColor = True
        Me.calcNewUnitPrice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.calcNewUnitPrice.Properties.DisplayFormat.FormatString = "#,##0.000000;(#,##0.000000);0.000000"
        Me.calcNewUnitPrice.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcNewUnitPrice.Size = New System.Drawing.Size(172, 26)
        ToolTipTitleItem1.Text = "New Unit Price (Price Ex-Distribution)"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Please Enter New Unit Price"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.calcNewUnitPrice.SuperTip = SuperToolTip1
        Me.calcNewUnitPrice.TabIndex = 21
        '
        'calcNAVBeforeDist
        '
        Me.calcNAVBeforeDist.Location = New System.Drawing.Point(249, 444)
        Me.calcNAVBeforeDist.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.calcNAVBeforeDist.Name = "calcNAVBeforeDist"
        Me.calcNAVBeforeDist.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcNAVBeforeDist.Properties.Appearance.Options.UseBackColor = True
        Me.calcNAVBeforeDist.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.calcNAVBeforeDist.Properties.DisplayFormat.FormatString = "#,##0.000000;(#,##0.000000);0.000000"
        Me.calcNAVBeforeDist.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcNAVBeforeDist.Size = New System.Drawing.Size(172, 26)
        ToolTipTitleItem2.Text = "NAV Before Distribution (Price Cum-Distribution)"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Please Enter NAV Before Distribution"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.calcNAVBeforeDist.SuperTip = SuperToolTip2
        Me.calcNAVBeforeDist.TabIndex = 13
        '
        'calcTotDist
        '
        Me.calcTotDist.Enabled = False
        Me.calcTotDist.Location = New System.Drawing.Point(891, 446)
        Me.calcTotDist.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.calcTotDist.Name = "calcTotDist"
        Me.calcTotDist.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcTotDist.Properties.Appearance.Options.UseBackColor = True
        Me.calcTotDist.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.calcTotDist.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcTotDist.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcTotDist.Size = New System.Drawing.Size(172, 26)
        ToolTipTitleItem3.Text = "Total Distribution"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Please Enter Total Distribution Amount"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.calcTotDist.SuperTip = SuperToolTip3
        Me.calcTotDist.TabIndex = 29
        '
        'calcDivEqualization
        '
        Me.calcDivEqualization.Location = New System.Drawing.Point(891, 409)
        Me.calcDivEqualization.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.calcDivEqualization.Name = "calcDivEqualization"
        Me.calcDivEqualization.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcDivEqualization.Properties.Appearance.Options.UseBackColor = True
        Me.calcDivEqualization.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.calcDivEqualization.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcDivEqualization.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcDivEqualization.Size = New System.Drawing.Size(172, 26)
        ToolTipTitleItem4.Text = "Dividend Equalisation"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Please Enter Dividend Equalisation"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.calcDivEqualization.SuperTip = SuperToolTip4
        Me.calcDivEqualization.TabIndex = 28
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(249, 130)
        Me.txtDescription.Margin = New System.Windows.Forms.Padding(4, 1, 4, 1)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtDescription.Properties.Appearance.Options.UseBackColor = True
        Me.txtDescription.Size = New System.Drawing.Size(381, 26)
        ToolTipTitleItem5.Text = "Event Description"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Please Enter Event Description"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.txtDescription.SuperTip = SuperToolTip5
        Me.txtDescription.TabIndex = 4
        '
        'lblStatus
        '
        Me.lblStatus.Location = New System.Drawing.Point(681, 624)
        Me.lblStatus.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(43, 19)
        Me.lblStatus.TabIndex = 19
        Me.lblStatus.Text = "Status"
        '
        'lblNewUnitPrice
        '
        Me.lblNewUnitPrice.Location = New System.Drawing.Point(681, 168)
        Me.lblNewUnitPrice.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.lblNewUnitPrice.Name = "lblNewUnitPrice"
        Me.lblNewUnitPrice.Size = New System.Drawing.Size(143, 19)
        ToolTipTitleItem6.Text = "Reinvestment Price (New Unit Price)"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Please Enter Reinvestment Price (New Unit Price)"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.lblNewUnitPrice.SuperTip = SuperToolTip6
        Me.lblNewUnitPrice.TabIndex = 18
        Me.lblNewUnitPrice.Text = "Reinvestment Price*"
        '
        'lblNAVBeforeDist
        '
        Me.lblNAVBeforeDist.Location = New System.Drawing.Point(39, 449)
        Me.lblNAVBeforeDist.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.lblNAVBeforeDist.Name = "lblNAVBeforeDist"
        Me.lblNAVBeforeDist.Size = New System.Drawing.Size(171, 19)
        Me.lblNAVBeforeDist.TabIndex = 17
        Me.lblNAVBeforeDist.Text = "Price Before Distribution"
        '
        'lblTotDistribution
        '
        Me.lblTotDistribution.Location = New System.Drawing.Point(681, 447)
        Me.lblTotDistribution.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.lblTotDistribution.Name = "lblTotDistribution"
        Me.lblTotDistribution.Size = New System.Drawing.Size(123, 19)
        Me.lblTotDistribution.TabIndex = 16
        Me.lblTotDistribution.Text = "Total Distribution"
        '
        'lblDivEqualisation
        '
        Me.lblDivEqualisation.Location = New System.Drawing.Point(681, 414)
        Me.lblDivEqualisation.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.lblDivEqualisation.Name = "lblDivEqualisation"
        Me.lblDivEqualisation.Size = New System.Drawing.Size(152, 19)
        Me.lblDivEqualisation.TabIndex = 15
        Me.lblDivEqualisation.Text = "Dividend Equalisation"
        '
        'lblTaxRate
        '
        Me.lblTaxRate.Location = New System.Drawing.Point(681, 238)
        Me.lblTaxRate.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.lblTaxRate.Name = "lblTaxRate"
        Me.lblTaxRate.Size = New System.Drawing.Size(62, 19)
        Me.lblTaxRate.TabIndex = 14
        Me.lblTaxRate.Text = "Tax Rate"
        '
        'lblEntitleDate
        '
        Me.lblEntitleDate.Location = New System.Drawing.Point(39, 307)
        Me.lblEntitleDate.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.lblEntitleDate.Name = "lblEntitleDate"
        Me.lblEntitleDate.Size = New System.Drawing.Size(117, 19)
        Me.lblEntitleDate.TabIndex = 13
        Me.lblEntitleDate.Text = "Entitlement Date"
        '
        'lblStockCode
        '
        Me.lblStockCode.Location = New System.Drawing.Point(39, 98)
        Me.lblStockCode.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.lblStockCode.Name = "lblStockCode"
        Me.lblStockCode.Size = New System.Drawing.Size(79, 19)
        Me.lblStockCode.TabIndex = 12
        Me.lblStockCode.Text = "Stock Code"
        '
        'lblEventID
        '
        Me.lblEventID.Location = New System.Drawing.Point(39, 63)
        Me.lblEventID.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.lblEventID.Name = "lblEventID"
        Me.lblEventID.Size = New System.Drawing.Size(61, 19)
        Me.lblEventID.TabIndex = 11
        Me.lblEventID.Text = "Event ID"
        '
        'lblDescription
        '
        Me.lblDescription.Location = New System.Drawing.Point(39, 133)
        Me.lblDescription.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(79, 19)
        Me.lblDescription.TabIndex = 1
        Me.lblDescription.Text = "Description"
        '
        'lblDistributionPerUnit
        '
        Me.lblDistributionPerUnit.Location = New System.Drawing.Point(39, 519)
        Me.lblDistributionPerUnit.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.lblDistributionPerUnit.Name = "lblDistributionPerUnit"
        Me.lblDistributionPerUnit.Size = New System.Drawing.Size(185, 19)
        Me.lblDistributionPerUnit.TabIndex = 10
        Me.lblDistributionPerUnit.Text = "Distribution Per Unit (Net)"
        '
        'cmbStockCode
        '
        Me.cmbStockCode.Location = New System.Drawing.Point(249, 94)
        Me.cmbStockCode.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cmbStockCode.Name = "cmbStockCode"
        Me.cmbStockCode.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.cmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbStockCode.Properties.DropDownRows = 8
        Me.cmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbStockCode.Properties.HotTrackItems = False
        Me.cmbStockCode.Properties.NullText = ""
        Me.cmbStockCode.Properties.PopupWidth = 523
        Me.cmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbStockCode.Size = New System.Drawing.Size(172, 26)
        ToolTipTitleItem7.Text = "Stock Code"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Please Enter Stock Code"
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.cmbStockCode.SuperTip = SuperToolTip7
        Me.cmbStockCode.TabIndex = 3
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "Please Enter Fund Code"
        Me.DxValidationEvent.SetValidationRule(Me.cmbStockCode, ConditionValidationRule1)
        '
        'dtpExDate
        '
        Me.dtpExDate.EditValue = Nothing
        Me.dtpExDate.Location = New System.Drawing.Point(249, 339)
        Me.dtpExDate.Margin = New System.Windows.Forms.Padding(4, 1, 4, 1)
        Me.dtpExDate.Name = "dtpExDate"
        Me.dtpExDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpExDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpExDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.dtpExDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpExDate.Size = New System.Drawing.Size(172, 26)
        ToolTipTitleItem8.Text = "Ex Date"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Please Enter Ex Date"
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.dtpExDate.SuperTip = SuperToolTip8
        Me.dtpExDate.TabIndex = 10
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.DxValidationEvent.SetValidationRule(Me.dtpExDate, ConditionValidationRule2)
        '
        'xtpGenEvent
        '
        Me.xtpGenEvent.Controls.Add(Me.Panel3)
        Me.xtpGenEvent.Controls.Add(Me.Panel2)
        Me.xtpGenEvent.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.xtpGenEvent.Name = "xtpGenEvent"
        Me.xtpGenEvent.Size = New System.Drawing.Size(2305, 850)
        Me.xtpGenEvent.Text = "Process Income Distribution"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.grpIncDistList)
        Me.Panel3.Controls.Add(Me.GroupControl1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 115)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(2305, 735)
        Me.Panel3.TabIndex = 3
        '
        'grpIncDistList
        '
        Me.grpIncDistList.Controls.Add(Me.gcGenIncDist)
        Me.grpIncDistList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpIncDistList.Location = New System.Drawing.Point(0, 0)
        Me.grpIncDistList.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.grpIncDistList.Name = "grpIncDistList"
        Me.grpIncDistList.Size = New System.Drawing.Size(1780, 735)
        Me.grpIncDistList.TabIndex = 2
        Me.grpIncDistList.Text = "Event List"
        '
        'gcGenIncDist
        '
        Me.gcGenIncDist.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcGenIncDist.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.gcGenIncDist.Location = New System.Drawing.Point(2, 34)
        Me.gcGenIncDist.MainView = Me.gvGenIncDist
        Me.gcGenIncDist.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.gcGenIncDist.Name = "gcGenIncDist"
        Me.gcGenIncDist.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RPGenIncDistProgress})
        Me.gcGenIncDist.Size = New System.Drawing.Size(1776, 699)
        Me.gcGenIncDist.TabIndex = 1
        Me.gcGenIncDist.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvGenIncDist})
        '
        'gvGenIncDist
        '
        Me.gvGenIncDist.Appearance.EvenRow.BackColor = System.Drawing.Color.LightCyan
        Me.gvGenIncDist.Appearance.EvenRow.Options.UseBackColor = True
        Me.gvGenIncDist.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccSelect, Me.gccEventID, Me.gccStockCode, Me.gccDescription, Me.gccStatus, Me.gccStatusDesc, Me.gccDistType, Me.gccDistNo, Me.gccCashEPF, Me.gccCompanyID, Me.gccEntitlementDate, Me.gccExDate, Me.gccAccDate, Me.gccPaymentDate, Me.gccGDistPerUnit, Me.gccDistPerUnit, Me.gccTotalUnits, Me.gccTotDist, Me.gccTaxIncome, Me.gccTaxRate, Me.gccLocalTaxation, Me.gccForTaxation, Me.gccNonAllowExp, Me.gccNonTaxableInc, Me.gccDivEqualization, Me.gccNetDistAmount, Me.gccWTHTaxRate, Me.gccWTHTaxAmt, Me.gccWTHTaxUnit, Me.gccNAVBeforeDist, Me.gccNewUnitPrice, Me.gccReinvestDate, Me.gccReInvAccDate, Me.gccReinvestUnit, Me.gccReinvestAmt, Me.gcTotalExecuted, Me.gccTotalRecords})
        Me.gvGenIncDist.DetailHeight = 512
        Me.gvGenIncDist.FixedLineWidth = 3
        GridFormatRule1.Column = Me.gccStatus
        GridFormatRule1.Description = Nothing
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleExpression1.Appearance.BackColor = System.Drawing.Color.Red
        FormatConditionRuleExpression1.Appearance.Options.UseBackColor = True
        FormatConditionRuleExpression1.Expression = "[Status] = 'REC'"
        GridFormatRule1.Rule = FormatConditionRuleExpression1
        GridFormatRule2.Column = Me.gccStatusDesc
        GridFormatRule2.Description = Nothing
        GridFormatRule2.Name = "Format1"
        FormatConditionRuleExpression2.Appearance.BackColor = System.Drawing.Color.Red
        FormatConditionRuleExpression2.Appearance.Options.UseBackColor = True
        FormatConditionRuleExpression2.Expression = "[Status] = 'REC'"
        GridFormatRule2.Rule = FormatConditionRuleExpression2
        GridFormatRule3.ApplyToRow = True
        GridFormatRule3.Column = Me.gccStatus
        GridFormatRule3.Description = Nothing
        GridFormatRule3.Name = "Format2"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.Lime
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = "Y"
        GridFormatRule3.Rule = FormatConditionRuleValue1
        Me.gvGenIncDist.FormatRules.Add(GridFormatRule1)
        Me.gvGenIncDist.FormatRules.Add(GridFormatRule2)
        Me.gvGenIncDist.FormatRules.Add(GridFormatRule3)
        Me.gvGenIncDist.GridControl = Me.gcGenIncDist
        Me.gvGenIncDist.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.None, "", Nothing, "")})
        Me.gvGenIncDist.LevelIndent = 0
        Me.gvGenIncDist.Name = "gvGenIncDist"
        Me.gvGenIncDist.OptionsCustomization.AllowGroup = False
        Me.gvGenIncDist.OptionsEditForm.PopupEditFormWidth = 1200
        Me.gvGenIncDist.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvGenIncDist.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvGenIncDist.OptionsView.ColumnAutoWidth = False
        Me.gvGenIncDist.OptionsView.ShowGroupPanel = False
        Me.gvGenIncDist.PreviewIndent = 0
        '
        'gccSelect
        '
        Me.gccSelect.Caption = "Select"
        Me.gccSelect.FieldName = "Select"
        Me.gccSelect.MinWidth = 28
        Me.gccSelect.Name = "gccSelect"
        Me.gccSelect.Visible = True
        Me.gccSelect.VisibleIndex = 0
        Me.gccSelect.Width = 112
        '
        'gccEventID
        '
        Me.gccEventID.Caption = "Event ID"
        Me.gccEventID.FieldName = "qEventID"
        Me.gccEventID.MinWidth = 28
        Me.gccEventID.Name = "gccEventID"
        Me.gccEventID.OptionsColumn.AllowEdit = False
        Me.gccEventID.OptionsColumn.ReadOnly = True
        Me.gccEventID.Visible = True
        Me.gccEventID.VisibleIndex = 1
        Me.gccEventID.Width = 112
        '
        'gccStockCode
        '
        Me.gccStockCode.Caption = "Stock Code"
        Me.gccStockCode.FieldName = "qStockCode"
        Me.gccStockCode.MinWidth = 28
        Me.gccStockCode.Name = "gccStockCode"
        Me.gccStockCode.OptionsColumn.AllowEdit = False
        Me.gccStockCode.OptionsColumn.ReadOnly = True
        Me.gccStockCode.Visible = True
        Me.gccStockCode.VisibleIndex = 2
        Me.gccStockCode.Width = 112
        '
        'gccDescription
        '
        Me.gccDescription.Caption = "Description"
        Me.gccDescription.FieldName = "Description"
        Me.gccDescription.MinWidth = 28
        Me.gccDescription.Name = "gccDescription"
        Me.gccDescription.OptionsColumn.AllowEdit = False
        Me.gccDescription.OptionsColumn.ReadOnly = True
        Me.gccDescription.Visible = True
        Me.gccDescription.VisibleIndex = 5
        Me.gccDescription.Width = 112
        '
        'gccDistType
        '
        Me.gccDistType.Caption = "Dist. Type"
        Me.gccDistType.FieldName = "DistType"
        Me.gccDistType.MinWidth = 28
        Me.gccDistType.Name = "gccDistType"
        Me.gccDistType.OptionsColumn.AllowEdit = False
        Me.gccDistType.OptionsColumn.ReadOnly = True
        Me.gccDistType.Visible = True
        Me.gccDistType.VisibleIndex = 6
        Me.gccDistType.Width = 112
        '
        'gccDistNo
        '
        Me.gccDistNo.Caption = "Dist. No"
        Me.gccDistNo.FieldName = "DistNo"
        Me.gccDistNo.MinWidth = 28
        Me.gccDistNo.Name = "gccDistNo"
        Me.gccDistNo.OptionsColumn.AllowEdit = False
        Me.gccDistNo.OptionsColumn.ReadOnly = True
        Me.gccDistNo.Visible = True
        Me.gccDistNo.VisibleIndex = 7
        Me.gccDistNo.Width = 112
        '
        'gccCashEPF
        '
        Me.gccCashEPF.Caption = "Cash / EPF"
        Me.gccCashEPF.FieldName = "CashEPF"
        Me.gccCashEPF.MinWidth = 30
        Me.gccCashEPF.Name = "gccCashEPF"
        Me.gccCashEPF.OptionsColumn.AllowEdit = False
        Me.gccCashEPF.OptionsColumn.ReadOnly = True
        Me.gccCashEPF.Visible = True
        Me.gccCashEPF.VisibleIndex = 8
        Me.gccCashEPF.Width = 112
        '
        'gccCompanyID
        '
        Me.gccCompanyID.Caption = "Company ID"
        Me.gccCompanyID.FieldName = "qCompanyID"
        Me.gccCompanyID.MinWidth = 30
        Me.gccCompanyID.Name = "gccCompanyID"
        Me.gccCompanyID.OptionsColumn.AllowEdit = False
        Me.gccCompanyID.OptionsColumn.ReadOnly = True
        Me.gccCompanyID.Visible = True
        Me.gccCompanyID.VisibleIndex = 9
        Me.gccCompanyID.Width = 112
        '
        'gccEntitlementDate
        '
        Me.gccEntitlementDate.Caption = "Entitlement Date"
        Me.gccEntitlementDate.FieldName = "EntitlementDate"
        Me.gccEntitlementDate.MinWidth = 31
        Me.gccEntitlementDate.Name = "gccEntitlementDate"
        Me.gccEntitlementDate.OptionsColumn.AllowEdit = False
        Me.gccEntitlementDate.OptionsColumn.ReadOnly = True
        Me.gccEntitlementDate.Visible = True
        Me.gccEntitlementDate.VisibleIndex = 10
        Me.gccEntitlementDate.Width = 121
        '
        'gccExDate
        '
        Me.gccExDate.Caption = "Ex Date"
        Me.gccExDate.FieldName = "ExDate"
        Me.gccExDate.MinWidth = 28
        Me.gccExDate.Name = "gccExDate"
        Me.gccExDate.OptionsColumn.AllowEdit = False
        Me.gccExDate.OptionsColumn.ReadOnly = True
        Me.gccExDate.Visible = True
        Me.gccExDate.VisibleIndex = 11
        Me.gccExDate.Width = 112
        '
        'gccAccDate
        '
        Me.gccAccDate.Caption = "Acc Date"
        Me.gccAccDate.FieldName = "AccDate"
        Me.gccAccDate.MinWidth = 30
        Me.gccAccDate.Name = "gccAccDate"
        Me.gccAccDate.OptionsColumn.AllowEdit = False
        Me.gccAccDate.OptionsColumn.ReadOnly = True
        Me.gccAccDate.Visible = True
        Me.gccAccDate.VisibleIndex = 12
        Me.gccAccDate.Width = 112
        '
        'gccPaymentDate
        '
        Me.gccPaymentDate.Caption = "Payment Date"
        Me.gccPaymentDate.FieldName = "PaymentDate"
        Me.gccPaymentDate.MinWidth = 28
        Me.gccPaymentDate.Name = "gccPaymentDate"
        Me.gccPaymentDate.OptionsColumn.AllowEdit = False
        Me.gccPaymentDate.OptionsColumn.ReadOnly = True
        Me.gccPaymentDate.Visible = True
        Me.gccPaymentDate.VisibleIndex = 13
        Me.gccPaymentDate.Width = 112
        '
        'gccGDistPerUnit
        '
        Me.gccGDistPerUnit.Caption = "Gross Dist. Per Unit"
        Me.gccGDistPerUnit.DisplayFormat.FormatString = "#,##0.000000;(#,##0.000000);0.000000"
        Me.gccGDistPerUnit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccGDistPerUnit.FieldName = "GrossDistPerUnit"
        Me.gccGDistPerUnit.MinWidth = 31
        Me.gccGDistPerUnit.Name = "gccGDistPerUnit"
        Me.gccGDistPerUnit.OptionsColumn.AllowEdit = False
        Me.gccGDistPerUnit.OptionsColumn.ReadOnly = True
        Me.gccGDistPerUnit.Visible = True
        Me.gccGDistPerUnit.VisibleIndex = 14
        Me.gccGDistPerUnit.Width = 121
        '
        'gccDistPerUnit
        '
        Me.gccDistPerUnit.Caption = "Dist. Per Unit"
        Me.gccDistPerUnit.DisplayFormat.FormatString = "#,##0.000000;(#,##0.000000);0.000000"
        Me.gccDistPerUnit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccDistPerUnit.FieldName = "DistributionPerUnit"
        Me.gccDistPerUnit.MinWidth = 28
        Me.gccDistPerUnit.Name = "gccDistPerUnit"
        Me.gccDistPerUnit.OptionsColumn.AllowEdit = False
        Me.gccDistPerUnit.OptionsColumn.ReadOnly = True
        Me.gccDistPerUnit.Visible = True
        Me.gccDistPerUnit.VisibleIndex = 15
        Me.gccDistPerUnit.Width = 112
        '
        'gccTotalUnits
        '
        Me.gccTotalUnits.Caption = "Total Units"
        Me.gccTotalUnits.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccTotalUnits.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccTotalUnits.FieldName = "TotalUnits"
        Me.gccTotalUnits.MinWidth = 28
        Me.gccTotalUnits.Name = "gccTotalUnits"
        Me.gccTotalUnits.OptionsColumn.AllowEdit = False
        Me.gccTotalUnits.OptionsColumn.ReadOnly = True
        Me.gccTotalUnits.Visible = True
        Me.gccTotalUnits.VisibleIndex = 16
        Me.gccTotalUnits.Width = 112
        '
        'gccTotDist
        '
        Me.gccTotDist.Caption = "Total Dist."
        Me.gccTotDist.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccTotDist.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccTotDist.FieldName = "TotalDistribution"
        Me.gccTotDist.MinWidth = 28
        Me.gccTotDist.Name = "gccTotDist"
        Me.gccTotDist.OptionsColumn.AllowEdit = False
        Me.gccTotDist.OptionsColumn.ReadOnly = True
        Me.gccTotDist.Visible = True
        Me.gccTotDist.VisibleIndex = 17
        Me.gccTotDist.Width = 112
        '
        'gccTaxIncome
        '
        Me.gccTaxIncome.Caption = "Taxable Income"
        Me.gccTaxIncome.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccTaxIncome.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccTaxIncome.FieldName = "TaxableIncome"
        Me.gccTaxIncome.MinWidth = 28
        Me.gccTaxIncome.Name = "gccTaxIncome"
        Me.gccTaxIncome.OptionsColumn.AllowEdit = False
        Me.gccTaxIncome.OptionsColumn.ReadOnly = True
        Me.gccTaxIncome.Visible = True
        Me.gccTaxIncome.VisibleIndex = 18
        Me.gccTaxIncome.Width = 112
        '
        'gccTaxRate
        '
        Me.gccTaxRate.Caption = "Tax Rate"
        Me.gccTaxRate.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        Me.gccTaxRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccTaxRate.FieldName = "TaxRate"
        Me.gccTaxRate.MinWidth = 28
        Me.gccTaxRate.Name = "gccTaxRate"
        Me.gccTaxRate.OptionsColumn.AllowEdit = False
        Me.gccTaxRate.OptionsColumn.ReadOnly = True
        Me.gccTaxRate.Visible = True
        Me.gccTaxRate.VisibleIndex = 19
        Me.gccTaxRate.Width = 112
        '
        'gccLocalTaxation
        '
        Me.gccLocalTaxation.Caption = "Local Taxation"
        Me.gccLocalTaxation.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccLocalTaxation.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccLocalTaxation.FieldName = "LocalTaxation"
        Me.gccLocalTaxation.MinWidth = 28
        Me.gccLocalTaxation.Name = "gccLocalTaxation"
        Me.gccLocalTaxation.OptionsColumn.AllowEdit = False
        Me.gccLocalTaxation.OptionsColumn.ReadOnly = True
        Me.gccLocalTaxation.Visible = True
        Me.gccLocalTaxation.VisibleIndex = 20
        Me.gccLocalTaxation.Width = 112
        '
        'gccForTaxation
        '
        Me.gccForTaxation.Caption = "Foreign Taxation"
        Me.gccForTaxation.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccForTaxation.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccForTaxation.FieldName = "ForeignTaxation"
        Me.gccForTaxation.MinWidth = 28
        Me.gccForTaxation.Name = "gccForTaxation"
        Me.gccForTaxation.Visible = True
        Me.gccForTaxation.VisibleIndex = 21
        Me.gccForTaxation.Width = 112
        '
        'gccNonAllowExp
        '
        Me.gccNonAllowExp.Caption = "Non-allowable Expenses"
        Me.gccNonAllowExp.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccNonAllowExp.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccNonAllowExp.FieldName = "NonAllowableExp"
        Me.gccNonAllowExp.MinWidth = 28
        Me.gccNonAllowExp.Name = "gccNonAllowExp"
        Me.gccNonAllowExp.OptionsColumn.AllowEdit = False
        Me.gccNonAllowExp.OptionsColumn.ReadOnly = True
        Me.gccNonAllowExp.Visible = True
        Me.gccNonAllowExp.VisibleIndex = 22
        Me.gccNonAllowExp.Width = 112
        '
        'gccNonTaxableInc
        '
        Me.gccNonTaxableInc.Caption = "Non-taxable Income"
        Me.gccNonTaxableInc.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccNonTaxableInc.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccNonTaxableInc.FieldName = "NonTaxableInc"
        Me.gccNonTaxableInc.MinWidth = 28
        Me.gccNonTaxableInc.Name = "gccNonTaxableInc"
        Me.gccNonTaxableInc.OptionsColumn.AllowEdit = False
        Me.gccNonTaxableInc.OptionsColumn.ReadOnly = True
        Me.gccNonTaxableInc.Visible = True
        Me.gccNonTaxableInc.VisibleIndex = 23
        Me.gccNonTaxableInc.Width = 112
        '
        'gccDivEqualization
        '
        Me.gccDivEqualization.Caption = "Div. Equalization"
        Me.gccDivEqualization.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccDivEqualization.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccDivEqualization.FieldName = "DividendEqualization"
        Me.gccDivEqualization.MinWidth = 28
        Me.gccDivEqualization.Name = "gccDivEqualization"
        Me.gccDivEqualization.OptionsColumn.AllowEdit = False
        Me.gccDivEqualization.OptionsColumn.ReadOnly = True
        Me.gccDivEqualization.Visible = True
        Me.gccDivEqualization.VisibleIndex = 24
        Me.gccDivEqualization.Width = 112
        '
        'gccNetDistAmount
        '
        Me.gccNetDistAmount.Caption = "Net Dist Amount"
        Me.gccNetDistAmount.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccNetDistAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccNetDistAmount.FieldName = "NetDistAmount"
        Me.gccNetDistAmount.MinWidth = 28
        Me.gccNetDistAmount.Name = "gccNetDistAmount"
        Me.gccNetDistAmount.OptionsColumn.AllowEdit = False
        Me.gccNetDistAmount.OptionsColumn.ReadOnly = True
        Me.gccNetDistAmount.Visible = True
        Me.gccNetDistAmount.VisibleIndex = 25
        Me.gccNetDistAmount.Width = 112
        '
        'gccWTHTaxRate
        '
        Me.gccWTHTaxRate.Caption = "WTH Tax Rate"
        Me.gccWTHTaxRate.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        Me.gccWTHTaxRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccWTHTaxRate.FieldName = "WTHTaxRate"
        Me.gccWTHTaxRate.MinWidth = 31
        Me.gccWTHTaxRate.Name = "gccWTHTaxRate"
        Me.gccWTHTaxRate.OptionsColumn.AllowEdit = False
        Me.gccWTHTaxRate.OptionsColumn.ReadOnly = True
        Me.gccWTHTaxRate.Visible = True
        Me.gccWTHTaxRate.VisibleIndex = 26
        Me.gccWTHTaxRate.Width = 121
        '
        'gccWTHTaxAmt
        '
        Me.gccWTHTaxAmt.Caption = "WTH Tax Amt"
        Me.gccWTHTaxAmt.DisplayFormat.FormatString = "#,##0;(#,##0);0"
        Me.gccWTHTaxAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccWTHTaxAmt.FieldName = "WTHTaxAmt"
        Me.gccWTHTaxAmt.MinWidth = 30
        Me.gccWTHTaxAmt.Name = "gccWTHTaxAmt"
        Me.gccWTHTaxAmt.Visible = True
        Me.gccWTHTaxAmt.VisibleIndex = 27
        Me.gccWTHTaxAmt.Width = 112
        '
        'gccWTHTaxUnit
        '
        Me.gccWTHTaxUnit.Caption = "WTH Tax unit"
        Me.gccWTHTaxUnit.DisplayFormat.FormatString = "#,##0;(#,##0);0"
        Me.gccWTHTaxUnit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccWTHTaxUnit.FieldName = "WTHTaxUnit"
        Me.gccWTHTaxUnit.MinWidth = 30
        Me.gccWTHTaxUnit.Name = "gccWTHTaxUnit"
        Me.gccWTHTaxUnit.Visible = True
        Me.gccWTHTaxUnit.VisibleIndex = 28
        Me.gccWTHTaxUnit.Width = 112
        '
        'gccNAVBeforeDist
        '
        Me.gccNAVBeforeDist.Caption = "NAV Before Dist."
        Me.gccNAVBeforeDist.DisplayFormat.FormatString = "#,##0.0000;(#,##0.0000);0.0000"
        Me.gccNAVBeforeDist.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccNAVBeforeDist.FieldName = "NAVBeforeDistribution"
        Me.gccNAVBeforeDist.MinWidth = 28
        Me.gccNAVBeforeDist.Name = "gccNAVBeforeDist"
        Me.gccNAVBeforeDist.OptionsColumn.AllowEdit = False
        Me.gccNAVBeforeDist.OptionsColumn.ReadOnly = True
        Me.gccNAVBeforeDist.Visible = True
        Me.gccNAVBeforeDist.VisibleIndex = 29
        Me.gccNAVBeforeDist.Width = 112
        '
        'gccNewUnitPrice
        '
        Me.gccNewUnitPrice.Caption = "Reinvestment Price"
        Me.gccNewUnitPrice.DisplayFormat.FormatString = "#,##0.0000;(#,##0.0000);0.0000"
        Me.gccNewUnitPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccNewUnitPrice.FieldName = "NewUnitPrice"
        Me.gccNewUnitPrice.MinWidth = 28
        Me.gccNewUnitPrice.Name = "gccNewUnitPrice"
        Me.gccNewUnitPrice.OptionsColumn.AllowEdit = False
        Me.gccNewUnitPrice.OptionsColumn.ReadOnly = True
        Me.gccNewUnitPrice.Visible = True
        Me.gccNewUnitPrice.VisibleIndex = 30
        Me.gccNewUnitPrice.Width = 112
        '
        'gccReinvestDate
        '
        Me.gccReinvestDate.Caption = "Reinvest Date"
        Me.gccReinvestDate.FieldName = "ReInvestDate"
        Me.gccReinvestDate.MinWidth = 28
        Me.gccReinvestDate.Name = "gccReinvestDate"
        Me.gccReinvestDate.OptionsColumn.AllowEdit = False
        Me.gccReinvestDate.OptionsColumn.ReadOnly = True
        Me.gccReinvestDate.Visible = True
        Me.gccReinvestDate.VisibleIndex = 31
        Me.gccReinvestDate.Width = 112
        '
        'gccReInvAccDate
        '
        Me.gccReInvAccDate.Caption = "Reinv Acc Date"
        Me.gccReInvAccDate.FieldName = "ReInvAccDate"
        Me.gccReInvAccDate.MinWidth = 30
        Me.gccReInvAccDate.Name = "gccReInvAccDate"
        Me.gccReInvAccDate.OptionsColumn.AllowEdit = False
        Me.gccReInvAccDate.OptionsColumn.ReadOnly = True
        Me.gccReInvAccDate.Visible = True
        Me.gccReInvAccDate.VisibleIndex = 32
        Me.gccReInvAccDate.Width = 112
        '
        'gccReinvestUnit
        '
        Me.gccReinvestUnit.Caption = "Reinvest Unit"
        Me.gccReinvestUnit.DisplayFormat.FormatString = "#,##0;(#,##0);0"
        Me.gccReinvestUnit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccReinvestUnit.FieldName = "ReinvestUnit"
        Me.gccReinvestUnit.MinWidth = 30
        Me.gccReinvestUnit.Name = "gccReinvestUnit"
        Me.gccReinvestUnit.Visible = True
        Me.gccReinvestUnit.VisibleIndex = 33
        Me.gccReinvestUnit.Width = 112
        '
        'gccReinvestAmt
        '
        Me.gccReinvestAmt.Caption = "Reinvest Amt"
        Me.gccReinvestAmt.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccReinvestAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccReinvestAmt.FieldName = "ReinvestAmt"
        Me.gccReinvestAmt.MinWidth = 28
        Me.gccReinvestAmt.Name = "gccReinvestAmt"
        Me.gccReinvestAmt.OptionsColumn.AllowEdit = False
        Me.gccReinvestAmt.OptionsColumn.ReadOnly = True
        Me.gccReinvestAmt.Visible = True
        Me.gccReinvestAmt.VisibleIndex = 34
        Me.gccReinvestAmt.Width = 112
        '
        'gcTotalExecuted
        '
        Me.gcTotalExecuted.Caption = "Total Executed"
        Me.gcTotalExecuted.DisplayFormat.FormatString = "#,##0;(#,##0);0"
        Me.gcTotalExecuted.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcTotalExecuted.FieldName = "LastExecRecCount"
        Me.gcTotalExecuted.MinWidth = 28
        Me.gcTotalExecuted.Name = "gcTotalExecuted"
        Me.gcTotalExecuted.OptionsColumn.AllowEdit = False
        Me.gcTotalExecuted.OptionsColumn.ReadOnly = True
        Me.gcTotalExecuted.Visible = True
        Me.gcTotalExecuted.VisibleIndex = 35
        Me.gcTotalExecuted.Width = 112
        '
        'gccTotalRecords
        '
        Me.gccTotalRecords.Caption = "Total Records"
        Me.gccTotalRecords.DisplayFormat.FormatString = "#,##0;(#,##0);0"
        Me.gccTotalRecords.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccTotalRecords.FieldName = "TotalRecords"
        Me.gccTotalRecords.MinWidth = 28
        Me.gccTotalRecords.Name = "gccTotalRecords"
        Me.gccTotalRecords.OptionsColumn.AllowEdit = False
        Me.gccTotalRecords.OptionsColumn.ReadOnly = True
        Me.gccTotalRecords.Visible = True
        Me.gccTotalRecords.VisibleIndex = 36
        Me.gccTotalRecords.Width = 112
        '
        'RPGenIncDistProgress
        '
        Me.RPGenIncDistProgress.Name = "RPGenIncDistProgress"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.ListMessage)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupControl1.Location = New System.Drawing.Point(1780, 0)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(525, 735)
        Me.GroupControl1.TabIndex = 5
        Me.GroupControl1.Text = "Message(s)"
        '
        'ListMessage
        '
        Me.ListMessage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListMessage.HorizontalScrollbar = True
        Me.ListMessage.Location = New System.Drawing.Point(2, 34)
        Me.ListMessage.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.ListMessage.Name = "ListMessage"
        Me.ListMessage.Size = New System.Drawing.Size(521, 699)
        Me.ListMessage.TabIndex = 3
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(2305, 115)
        Me.Panel2.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnCancel)
        Me.GroupBox2.Controls.Add(Me.btnResetStatus)
        Me.GroupBox2.Controls.Add(Me.btnGenerate)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupBox2.Location = New System.Drawing.Point(1780, 0)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GroupBox2.Size = New System.Drawing.Size(525, 115)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Process"
        '
        'btnCancel
        '
        Me.btnCancel.ImageOptions.Image = CType(resources.GetObject("btnCancel.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCancel.Location = New System.Drawing.Point(324, 32)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(4, 1, 4, 1)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(141, 54)
        ToolTipTitleItem9.Text = "Reset"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Click to Reset the Screen"
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.btnCancel.SuperTip = SuperToolTip9
        Me.btnCancel.TabIndex = 26
        Me.btnCancel.Text = "Cancel"
        '
        'btnResetStatus
        '
        Me.btnResetStatus.ImageOptions.Image = CType(resources.GetObject("btnResetStatus.ImageOptions.Image"), System.Drawing.Image)
        Me.btnResetStatus.Location = New System.Drawing.Point(176, 32)
        Me.btnResetStatus.Margin = New System.Windows.Forms.Padding(4, 1, 4, 1)
        Me.btnResetStatus.Name = "btnResetStatus"
        Me.btnResetStatus.Size = New System.Drawing.Size(141, 54)
        ToolTipTitleItem10.Text = "Reset"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "Click to Reset the Screen"
        SuperToolTip10.Items.Add(ToolTipTitleItem10)
        SuperToolTip10.Items.Add(ToolTipItem10)
        Me.btnResetStatus.SuperTip = SuperToolTip10
        Me.btnResetStatus.TabIndex = 25
        Me.btnResetStatus.Text = "Reverse"
        '
        'btnGenerate
        '
        Me.btnGenerate.ImageOptions.Image = My.Resources.Resources.Generate
        Me.btnGenerate.Location = New System.Drawing.Point(26, 32)
        Me.btnGenerate.Margin = New System.Windows.Forms.Padding(4, 1, 4, 1)
        Me.btnGenerate.Name = "btnGenerate"
        Me.btnGenerate.Size = New System.Drawing.Size(141, 54)
        ToolTipTitleItem11.Text = "Generate"
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = "Click to Generate Income Distribution"
        SuperToolTip11.Items.Add(ToolTipTitleItem11)
        SuperToolTip11.Items.Add(ToolTipItem11)
        Me.btnGenerate.SuperTip = SuperToolTip11
        Me.btnGenerate.TabIndex = 24
        Me.btnGenerate.Text = "Generate"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkAll)
        Me.GroupBox1.Controls.Add(Me.btnList)
        Me.GroupBox1.Controls.Add(Me.LabelControl1)
        Me.GroupBox1.Controls.Add(Me.dtpGenExDate)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GroupBox1.Size = New System.Drawing.Size(2305, 115)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Filter"
        '
        'chkAll
        '
        Me.chkAll.Location = New System.Drawing.Point(136, 79)
        Me.chkAll.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.chkAll.Name = "chkAll"
        Me.chkAll.Properties.Caption = "Check All"
        Me.chkAll.Size = New System.Drawing.Size(166, 25)
        ToolTipTitleItem12.Text = "Check All"
        ToolTipItem12.LeftIndent = 6
        ToolTipItem12.Text = "Check here to Check All the Income Distribution Event"
        SuperToolTip12.Items.Add(ToolTipTitleItem12)
        SuperToolTip12.Items.Add(ToolTipItem12)
        Me.chkAll.SuperTip = SuperToolTip12
        Me.chkAll.TabIndex = 24
        '
        'btnList
        '
        Me.btnList.ImageOptions.Image = My.Resources.Resources.Fendaren_Icon_List
        Me.btnList.Location = New System.Drawing.Point(357, 25)
        Me.btnList.Margin = New System.Windows.Forms.Padding(4, 1, 4, 1)
        Me.btnList.Name = "btnList"
        Me.btnList.Size = New System.Drawing.Size(162, 67)
        ToolTipTitleItem13.Text = "List"
        ToolTipItem13.LeftIndent = 6
        ToolTipItem13.Text = "Click to List of Events by Ex Date"
        SuperToolTip13.Items.Add(ToolTipTitleItem13)
        SuperToolTip13.Items.Add(ToolTipItem13)
        Me.btnList.SuperTip = SuperToolTip13
        Me.btnList.TabIndex = 23
        Me.btnList.Text = "List"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(44, 47)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(54, 19)
        Me.LabelControl1.TabIndex = 15
        Me.LabelControl1.Text = "Ex Date"
        '
        'dtpGenExDate
        '
        Me.dtpGenExDate.EditValue = Nothing
        Me.dtpGenExDate.Location = New System.Drawing.Point(136, 44)
        Me.dtpGenExDate.Margin = New System.Windows.Forms.Padding(4, 1, 4, 1)
        Me.dtpGenExDate.Name = "dtpGenExDate"
    End Sub
End Class
