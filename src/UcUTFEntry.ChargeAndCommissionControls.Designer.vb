Partial Class UcUTFEntry
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem15 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem16 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip15 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem18 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem17 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip18 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem19 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem18 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip16 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem20 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem19 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip17 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem21 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem20 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip21 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem25 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem24 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip22 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem26 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem25 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip23 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem27 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem26 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.dtpValueDate.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.dtpValueDate.Name = "dtpValueDate"
        Me.dtpValueDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpValueDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpValueDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpValueDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpValueDate.Size = New System.Drawing.Size(130, 22)
        ToolTipTitleItem5.Text = "Value Date"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Please Enter Value Date"
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.dtpValueDate.SuperTip = SuperToolTip3
        Me.dtpValueDate.TabIndex = 106
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(163, 128)
        Me.cmbFundCode.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.PopupWidth = 525
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(172, 22)
        ToolTipTitleItem15.Text = "Bank Account No"
        ToolTipItem14.LeftIndent = 6
        ToolTipItem14.Text = "Please Select Bank Account No"
        SuperToolTip11.Items.Add(ToolTipTitleItem15)
        SuperToolTip11.Items.Add(ToolTipItem14)
        Me.cmbFundCode.SuperTip = SuperToolTip11
        Me.cmbFundCode.TabIndex = 179
        '
        'lblSettleMethod
        '
        Me.lblSettleMethod.Location = New System.Drawing.Point(18, 273)
        Me.lblSettleMethod.Margin = New System.Windows.Forms.Padding(4)
        Me.lblSettleMethod.Name = "lblSettleMethod"
        Me.lblSettleMethod.Size = New System.Drawing.Size(84, 16)
        Me.lblSettleMethod.TabIndex = 126
        Me.lblSettleMethod.Text = "Settle Method:"
        '
        'cmbSettleMethod
        '
        Me.cmbSettleMethod.Location = New System.Drawing.Point(163, 270)
        Me.cmbSettleMethod.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbSettleMethod.Name = "cmbSettleMethod"
        Me.cmbSettleMethod.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmbSettleMethod.Properties.Appearance.Options.UseBackColor = True
        Me.cmbSettleMethod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbSettleMethod.Properties.DropDownRows = 8
        Me.cmbSettleMethod.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbSettleMethod.Properties.HotTrackItems = False
        Me.cmbSettleMethod.Properties.NullText = ""
        Me.cmbSettleMethod.Properties.PopupWidth = 408
        Me.cmbSettleMethod.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.cmbSettleMethod.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.cmbSettleMethod.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbSettleMethod.Size = New System.Drawing.Size(130, 22)
        ToolTipTitleItem6.Text = "Bank Account No"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Please Select Bank Account No"
        SuperToolTip4.Items.Add(ToolTipTitleItem6)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.cmbSettleMethod.SuperTip = SuperToolTip4
        Me.cmbSettleMethod.TabIndex = 178
        '
        'lblNetProceed
        '
        Me.lblNetProceed.Location = New System.Drawing.Point(401, 471)
        Me.lblNetProceed.Margin = New System.Windows.Forms.Padding(4)
        Me.lblNetProceed.Name = "lblNetProceed"
        Me.lblNetProceed.Size = New System.Drawing.Size(93, 16)
        Me.lblNetProceed.TabIndex = 157
        Me.lblNetProceed.Text = "Net Inv Amount:"
        '
        'chkFullRedeem
        '
        Me.chkFullRedeem.Location = New System.Drawing.Point(708, 101)
        Me.chkFullRedeem.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.chkFullRedeem.Name = "chkFullRedeem"
        Me.chkFullRedeem.Properties.AutoWidth = True
        Me.chkFullRedeem.Properties.Caption = "Full Redemption"
        Me.chkFullRedeem.Size = New System.Drawing.Size(117, 21)
        Me.chkFullRedeem.TabIndex = 135
        '
        'calcUpfChargeAmt
        '
        Me.calcUpfChargeAmt.Location = New System.Drawing.Point(556, 185)
        Me.calcUpfChargeAmt.Margin = New System.Windows.Forms.Padding(4)
        Me.calcUpfChargeAmt.Name = "calcUpfChargeAmt"
        Me.calcUpfChargeAmt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcUpfChargeAmt.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcUpfChargeAmt.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcUpfChargeAmt.Size = New System.Drawing.Size(145, 22)
        ToolTipTitleItem7.Text = "Upfront Charge Amount"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Upfront Charge Amount"
        SuperToolTip6.Items.Add(ToolTipTitleItem7)
        SuperToolTip6.Items.Add(ToolTipItem5)
        Me.calcUpfChargeAmt.SuperTip = SuperToolTip6
        Me.calcUpfChargeAmt.TabIndex = 138
        '
        'calcUpfChargeRate
        '
        Me.calcUpfChargeRate.Location = New System.Drawing.Point(556, 156)
        Me.calcUpfChargeRate.Margin = New System.Windows.Forms.Padding(4)
        Me.calcUpfChargeRate.Name = "calcUpfChargeRate"
        Me.calcUpfChargeRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcUpfChargeRate.Properties.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00%);0.00%"
        Me.calcUpfChargeRate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcUpfChargeRate.Properties.MaskSettings.Set("mask", "p8")
        Me.calcUpfChargeRate.Size = New System.Drawing.Size(145, 22)
        ToolTipTitleItem8.Text = "Upfront Charge Rate"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Upfront Charge Rate"
        SuperToolTip7.Items.Add(ToolTipTitleItem8)
        SuperToolTip7.Items.Add(ToolTipItem6)
        Me.calcUpfChargeRate.SuperTip = SuperToolTip7
        Me.calcUpfChargeRate.TabIndex = 137
        '
        'lblActualDate
        '
        Me.lblActualDate.Location = New System.Drawing.Point(20, 245)
        Me.lblActualDate.Margin = New System.Windows.Forms.Padding(4)
        Me.lblActualDate.Name = "lblActualDate"
        Me.lblActualDate.Size = New System.Drawing.Size(107, 16)
        Me.lblActualDate.TabIndex = 124
        Me.lblActualDate.Text = "Actual Settle Date:"
        '
        'lblUpfChargeRate
        '
        Me.lblUpfChargeRate.Location = New System.Drawing.Point(401, 160)
        Me.lblUpfChargeRate.Margin = New System.Windows.Forms.Padding(4)
        Me.lblUpfChargeRate.Name = "lblUpfChargeRate"
        Me.lblUpfChargeRate.Size = New System.Drawing.Size(122, 16)
        Me.lblUpfChargeRate.TabIndex = 177
        Me.lblUpfChargeRate.Text = "Upfront Charge Rate:"
        '
        'lblCommAdjustment
        '
        Me.lblCommAdjustment.Location = New System.Drawing.Point(401, 386)
        Me.lblCommAdjustment.Margin = New System.Windows.Forms.Padding(4)
        Me.lblCommAdjustment.Name = "lblCommAdjustment"
        Me.lblCommAdjustment.Size = New System.Drawing.Size(111, 16)
        Me.lblCommAdjustment.TabIndex = 156
        Me.lblCommAdjustment.Text = "Comm Adjustment:"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl9.Appearance.Options.UseBackColor = True
        Me.LabelControl9.Location = New System.Drawing.Point(16, 495)
        Me.LabelControl9.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl9.MinimumSize = New System.Drawing.Size(110, 25)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(110, 25)
        Me.LabelControl9.TabIndex = 176
        Me.LabelControl9.Text = "Remarks:"
        '
        'lblExpSettleDate
        '
        Me.lblExpSettleDate.Location = New System.Drawing.Point(20, 217)
        Me.lblExpSettleDate.Margin = New System.Windows.Forms.Padding(4)
        Me.lblExpSettleDate.Name = "lblExpSettleDate"
        Me.lblExpSettleDate.Size = New System.Drawing.Size(123, 16)
        Me.lblExpSettleDate.TabIndex = 123
        Me.lblExpSettleDate.Text = "Expected Settle Date:"
        '
        'mmRemarks
        '
        Me.mmRemarks.Location = New System.Drawing.Point(163, 496)
        Me.mmRemarks.Margin = New System.Windows.Forms.Padding(4)
        Me.mmRemarks.Name = "mmRemarks"
        Me.mmRemarks.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.mmRemarks.Properties.Appearance.Options.UseBackColor = True
        Me.mmRemarks.Size = New System.Drawing.Size(219, 34)
        Me.mmRemarks.TabIndex = 131
        '
        'lblUpfrontRebate
        '
        Me.lblUpfrontRebate.Location = New System.Drawing.Point(401, 245)
        Me.lblUpfrontRebate.Margin = New System.Windows.Forms.Padding(4)
        Me.lblUpfrontRebate.Name = "lblUpfrontRebate"
        Me.lblUpfrontRebate.Size = New System.Drawing.Size(116, 16)
        Me.lblUpfrontRebate.TabIndex = 155
        Me.lblUpfrontRebate.Text = "Upfront Adjustment:"
        '
        'cmbBankAccNo
        '
        Me.cmbBankAccNo.Location = New System.Drawing.Point(163, 326)
        Me.cmbBankAccNo.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbBankAccNo.Name = "cmbBankAccNo"
        Me.cmbBankAccNo.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbBankAccNo.Properties.Appearance.Options.UseBackColor = True
        Me.cmbBankAccNo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbBankAccNo.Properties.DropDownRows = 8
        Me.cmbBankAccNo.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbBankAccNo.Properties.HotTrackItems = False
        Me.cmbBankAccNo.Properties.NullText = ""
        Me.cmbBankAccNo.Properties.PopupWidth = 408
        Me.cmbBankAccNo.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.cmbBankAccNo.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.cmbBankAccNo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbBankAccNo.Size = New System.Drawing.Size(172, 22)
        ToolTipTitleItem9.Text = "Bank Account No"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Please Select Bank Account No"
        SuperToolTip8.Items.Add(ToolTipTitleItem9)
        SuperToolTip8.Items.Add(ToolTipItem7)
        Me.cmbBankAccNo.SuperTip = SuperToolTip8
        Me.cmbBankAccNo.TabIndex = 120
        '
        'cmbCampaignCode
        '
        Me.cmbCampaignCode.Location = New System.Drawing.Point(163, 298)
        Me.cmbCampaignCode.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbCampaignCode.Name = "cmbCampaignCode"
        Me.cmbCampaignCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCampaignCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCampaignCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)})
        Me.cmbCampaignCode.Properties.DropDownRows = 8
        Me.cmbCampaignCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbCampaignCode.Properties.HotTrackItems = False
        Me.cmbCampaignCode.Properties.NullText = ""
        Me.cmbCampaignCode.Properties.PopupWidth = 408
        Me.cmbCampaignCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.cmbCampaignCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.cmbCampaignCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCampaignCode.Size = New System.Drawing.Size(172, 22)
        ToolTipTitleItem14.Text = "Campaign"
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = "Please Enter Campaign Code"
        SuperToolTip10.Items.Add(ToolTipTitleItem14)
        SuperToolTip10.Items.Add(ToolTipItem11)
        Me.cmbCampaignCode.SuperTip = SuperToolTip10
        Me.cmbCampaignCode.TabIndex = 118
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(20, 330)
        Me.LabelControl14.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(104, 16)
        Me.LabelControl14.TabIndex = 175
        Me.LabelControl14.Text = "Bank Account No.:"
        '
        'lblAgentCode
        '
        Me.lblAgentCode.Location = New System.Drawing.Point(20, 188)
        Me.lblAgentCode.Margin = New System.Windows.Forms.Padding(4)
        Me.lblAgentCode.Name = "lblAgentCode"
        Me.lblAgentCode.Size = New System.Drawing.Size(71, 16)
        Me.lblAgentCode.TabIndex = 121
        Me.lblAgentCode.Text = "Agent Code:"
        '
        'txtEPFTransactionCode
        '
        Me.txtEPFTransactionCode.Enabled = False
        Me.txtEPFTransactionCode.Location = New System.Drawing.Point(163, 468)
        Me.txtEPFTransactionCode.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.txtEPFTransactionCode.Name = "txtEPFTransactionCode"
        Me.txtEPFTransactionCode.Properties.MaxLength = 10
        Me.txtEPFTransactionCode.Size = New System.Drawing.Size(130, 22)
        ToolTipTitleItem16.Text = "Cheque No"
        ToolTipItem15.LeftIndent = 6
        ToolTipItem15.Text = "Please Enter Cheque No"
        SuperToolTip12.Items.Add(ToolTipTitleItem16)
        SuperToolTip12.Items.Add(ToolTipItem15)
        Me.txtEPFTransactionCode.SuperTip = SuperToolTip12
        Me.txtEPFTransactionCode.TabIndex = 128
        '
        'lblBankCharges
        '
        Me.lblBankCharges.Location = New System.Drawing.Point(401, 443)
        Me.lblBankCharges.Margin = New System.Windows.Forms.Padding(4)
        Me.lblBankCharges.Name = "lblBankCharges"
        Me.lblBankCharges.Size = New System.Drawing.Size(83, 16)
        Me.lblBankCharges.TabIndex = 154
        Me.lblBankCharges.Text = "Bank Charges:"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl12.Appearance.Options.UseBackColor = True
        Me.LabelControl12.Location = New System.Drawing.Point(20, 468)
        Me.LabelControl12.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl12.MinimumSize = New System.Drawing.Size(110, 25)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(126, 25)
        Me.LabelControl12.TabIndex = 174
        Me.LabelControl12.Text = "EPF TransactionCode:"
        '
        'calcBaseCommAmt
        '
        Me.calcBaseCommAmt.Location = New System.Drawing.Point(556, 326)
        Me.calcBaseCommAmt.Margin = New System.Windows.Forms.Padding(4)
        Me.calcBaseCommAmt.Name = "calcBaseCommAmt"
        Me.calcBaseCommAmt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcBaseCommAmt.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcBaseCommAmt.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcBaseCommAmt.Size = New System.Drawing.Size(145, 22)
        ToolTipTitleItem21.Text = "Base Commission Amount"
        ToolTipItem20.LeftIndent = 6
        ToolTipItem20.Text = "Base Commission Amount"
        SuperToolTip17.Items.Add(ToolTipTitleItem21)
        SuperToolTip17.Items.Add(ToolTipItem20)
        Me.calcBaseCommAmt.SuperTip = SuperToolTip17
        Me.calcBaseCommAmt.TabIndex = 144
        '
        'txtReleaseControl
        '
        Me.txtReleaseControl.Location = New System.Drawing.Point(163, 439)
        Me.txtReleaseControl.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.txtReleaseControl.Name = "txtReleaseControl"
        Me.txtReleaseControl.Properties.MaxLength = 2
        Me.txtReleaseControl.Size = New System.Drawing.Size(130, 22)
        ToolTipTitleItem25.Text = "Cheque No"
        ToolTipItem24.LeftIndent = 6
        ToolTipItem24.Text = "Please Enter Cheque No"
        SuperToolTip21.Items.Add(ToolTipTitleItem25)
        SuperToolTip21.Items.Add(ToolTipItem24)
        Me.txtReleaseControl.SuperTip = SuperToolTip21
        Me.txtReleaseControl.TabIndex = 127
        '
        'lblAccountCode
        '
        Me.lblAccountCode.Location = New System.Drawing.Point(20, 160)
        Me.lblAccountCode.Margin = New System.Windows.Forms.Padding(4)
        Me.lblAccountCode.Name = "lblAccountCode"
        Me.lblAccountCode.Size = New System.Drawing.Size(97, 16)
        Me.lblAccountCode.TabIndex = 119
        Me.lblAccountCode.Text = "Port. Fund Code:"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl11.Appearance.Options.UseBackColor = True
        Me.LabelControl11.Location = New System.Drawing.Point(20, 439)
        Me.LabelControl11.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl11.MinimumSize = New System.Drawing.Size(110, 25)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(110, 25)
        Me.LabelControl11.TabIndex = 173
        Me.LabelControl11.Text = "Release Control:"
        '
        'lblBaseCommAmt
        '
        Me.lblBaseCommAmt.Location = New System.Drawing.Point(401, 330)
        Me.lblBaseCommAmt.Margin = New System.Windows.Forms.Padding(4)
        Me.lblBaseCommAmt.Name = "lblBaseCommAmt"
        Me.lblBaseCommAmt.Size = New System.Drawing.Size(121, 16)
        Me.lblBaseCommAmt.TabIndex = 153
        Me.lblBaseCommAmt.Text = "Base Comm Amount:"
        '
        'txtReferenceId
        '
        Me.txtReferenceId.Location = New System.Drawing.Point(163, 411)
        Me.txtReferenceId.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.txtReferenceId.Name = "txtReferenceId"
        Me.txtReferenceId.Properties.MaxLength = 50
        Me.txtReferenceId.Size = New System.Drawing.Size(130, 22)
        ToolTipTitleItem18.Text = "Cheque No"
        ToolTipItem17.LeftIndent = 6
        ToolTipItem17.Text = "Please Enter Cheque No"
        SuperToolTip15.Items.Add(ToolTipTitleItem18)
        SuperToolTip15.Items.Add(ToolTipItem17)
        Me.txtReferenceId.SuperTip = SuperToolTip15
        Me.txtReferenceId.TabIndex = 125
        '
        'calcBankCharges
        '
        Me.calcBankCharges.Location = New System.Drawing.Point(556, 439)
        Me.calcBankCharges.Margin = New System.Windows.Forms.Padding(4)
        Me.calcBankCharges.Name = "calcBankCharges"
        Me.calcBankCharges.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcBankCharges.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcBankCharges.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcBankCharges.Size = New System.Drawing.Size(145, 22)
        ToolTipTitleItem19.Text = "Bank Charges"
        ToolTipItem18.LeftIndent = 6
        ToolTipItem18.Text = "Please Enter Bank Charges Amount"
        SuperToolTip18.Items.Add(ToolTipTitleItem19)
        SuperToolTip18.Items.Add(ToolTipItem18)
        Me.calcBankCharges.SuperTip = SuperToolTip18
        Me.calcBankCharges.TabIndex = 151
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl10.Appearance.Options.UseBackColor = True
        Me.LabelControl10.Location = New System.Drawing.Point(20, 411)
        Me.LabelControl10.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl10.MinimumSize = New System.Drawing.Size(110, 25)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(110, 25)
        Me.LabelControl10.TabIndex = 172
        Me.LabelControl10.Text = "Reference Id:"
        '
        'lblFundCode
        '
        Me.lblFundCode.Location = New System.Drawing.Point(20, 132)
        Me.lblFundCode.Margin = New System.Windows.Forms.Padding(4)
        Me.lblFundCode.Name = "lblFundCode"
        Me.lblFundCode.Size = New System.Drawing.Size(69, 16)
        Me.lblFundCode.TabIndex = 116
        Me.lblFundCode.Text = "Stock Code:"
        '
        'txtActualCommRate
        '
        Me.txtActualCommRate.BackColor = System.Drawing.SystemColors.Window
        Me.txtActualCommRate.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtActualCommRate.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        Me.txtActualCommRate.ForeColor = System.Drawing.Color.DodgerBlue
        Me.txtActualCommRate.Location = New System.Drawing.Point(706, 416)
        Me.txtActualCommRate.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.txtActualCommRate.Name = "txtActualCommRate"
        Me.txtActualCommRate.ReadOnly = True
        Me.txtActualCommRate.Size = New System.Drawing.Size(100, 16)
        Me.txtActualCommRate.TabIndex = 171
        Me.txtActualCommRate.Text = "txtActualCommRate"
        '
        'calcUpfRebate
        '
        Me.calcUpfRebate.Location = New System.Drawing.Point(556, 241)
        Me.calcUpfRebate.Margin = New System.Windows.Forms.Padding(4)
        Me.calcUpfRebate.Name = "calcUpfRebate"
        Me.calcUpfRebate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcUpfRebate.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcUpfRebate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcUpfRebate.Size = New System.Drawing.Size(145, 22)
        ToolTipTitleItem27.Text = "Upfront Adjustment"
        ToolTipItem26.LeftIndent = 6
        ToolTipItem26.Text = "Please Enter Upfront Charge Adjustment Amount"
        SuperToolTip23.Items.Add(ToolTipTitleItem27)
        SuperToolTip23.Items.Add(ToolTipItem26)
        Me.calcUpfRebate.SuperTip = SuperToolTip23
        Me.calcUpfRebate.TabIndex = 140
        '
        'txtCpgCommRate
        '
        Me.txtCpgCommRate.BackColor = System.Drawing.SystemColors.Window
        Me.txtCpgCommRate.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCpgCommRate.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        Me.txtCpgCommRate.ForeColor = System.Drawing.Color.DodgerBlue
        Me.txtCpgCommRate.Location = New System.Drawing.Point(706, 359)
        Me.txtCpgCommRate.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.txtCpgCommRate.Name = "txtCpgCommRate"
        Me.txtCpgCommRate.ReadOnly = True
        Me.txtCpgCommRate.Size = New System.Drawing.Size(100, 16)
        Me.txtCpgCommRate.TabIndex = 170
        Me.txtCpgCommRate.Text = "txtCpgCommRate"
        Me.txtCpgCommRate.Visible = False
        '
        'dtpExpSettleDate
        '
        Me.dtpExpSettleDate.EditValue = Nothing
        Me.dtpExpSettleDate.Location = New System.Drawing.Point(163, 213)
        Me.dtpExpSettleDate.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.dtpExpSettleDate.Name = "dtpExpSettleDate"
        Me.dtpExpSettleDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpExpSettleDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpExpSettleDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpExpSettleDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpExpSettleDate.Size = New System.Drawing.Size(130, 22)
        ToolTipTitleItem1.Text = "Expected Settle Date"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Please Enter Expected Settle Date"
        SuperToolTip9.Items.Add(ToolTipTitleItem1)
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.dtpExpSettleDate.SuperTip = SuperToolTip9
        Me.dtpExpSettleDate.TabIndex = 114
        '
        'txtCpgUpFrontRate
        '
        Me.txtCpgUpFrontRate.BackColor = System.Drawing.SystemColors.Window
        Me.txtCpgUpFrontRate.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCpgUpFrontRate.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        Me.txtCpgUpFrontRate.ForeColor = System.Drawing.Color.DodgerBlue
        Me.txtCpgUpFrontRate.Location = New System.Drawing.Point(706, 218)
        Me.txtCpgUpFrontRate.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.txtCpgUpFrontRate.Name = "txtCpgUpFrontRate"
        Me.txtCpgUpFrontRate.ReadOnly = True
        Me.txtCpgUpFrontRate.Size = New System.Drawing.Size(100, 16)
        Me.txtCpgUpFrontRate.TabIndex = 169
        Me.txtCpgUpFrontRate.Text = "txtCpgUpFrontRate"
        Me.txtCpgUpFrontRate.Visible = False
        '
        'calcCommAdj
        '
        Me.calcCommAdj.Location = New System.Drawing.Point(556, 383)
        Me.calcCommAdj.Margin = New System.Windows.Forms.Padding(4)
        Me.calcCommAdj.Name = "calcCommAdj"
        Me.calcCommAdj.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcCommAdj.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcCommAdj.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcCommAdj.Size = New System.Drawing.Size(145, 22)
        ToolTipTitleItem10.Text = "Base Commission Adjustment"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Please Enter Commission Adjustment Amount"
        SuperToolTip2.Items.Add(ToolTipTitleItem10)
        SuperToolTip2.Items.Add(ToolTipItem8)
        Me.calcCommAdj.SuperTip = SuperToolTip2
        Me.calcCommAdj.TabIndex = 147
        '
        'txtBaseCommRate
        '
        Me.txtBaseCommRate.BackColor = System.Drawing.SystemColors.Window
        Me.txtBaseCommRate.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBaseCommRate.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        Me.txtBaseCommRate.ForeColor = System.Drawing.Color.DodgerBlue
        Me.txtBaseCommRate.Location = New System.Drawing.Point(706, 331)
        Me.txtBaseCommRate.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.txtBaseCommRate.Name = "txtBaseCommRate"
        Me.txtBaseCommRate.ReadOnly = True
        Me.txtBaseCommRate.Size = New System.Drawing.Size(100, 16)
        Me.txtBaseCommRate.TabIndex = 168
        Me.txtBaseCommRate.Text = "txtBaseCommRate"
        '
        'dtpActualSettle
        '
        Me.dtpActualSettle.EditValue = Nothing
        Me.dtpActualSettle.Location = New System.Drawing.Point(163, 241)
        Me.dtpActualSettle.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.dtpActualSettle.Name = "dtpActualSettle"
        Me.dtpActualSettle.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpActualSettle.Properties.Appearance.Options.UseBackColor = True
        Me.dtpActualSettle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpActualSettle.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpActualSettle.Size = New System.Drawing.Size(130, 22)
        ToolTipTitleItem11.Text = "Actual Settle Date"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "Please Enter Actual Settle Date"
        SuperToolTip14.Items.Add(ToolTipTitleItem11)
        SuperToolTip14.Items.Add(ToolTipItem10)
        Me.dtpActualSettle.SuperTip = SuperToolTip14
        Me.dtpActualSettle.TabIndex = 115
        '
        'txtActualUpfRate
        '
        Me.txtActualUpfRate.BackColor = System.Drawing.SystemColors.Window
        Me.txtActualUpfRate.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtActualUpfRate.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        Me.txtActualUpfRate.ForeColor = System.Drawing.Color.DodgerBlue
        Me.txtActualUpfRate.Location = New System.Drawing.Point(706, 274)
        Me.txtActualUpfRate.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.txtActualUpfRate.Name = "txtActualUpfRate"
        Me.txtActualUpfRate.ReadOnly = True
        Me.txtActualUpfRate.Size = New System.Drawing.Size(100, 16)
        Me.txtActualUpfRate.TabIndex = 167
        Me.txtActualUpfRate.Text = "txtActualUpfRate"
        '
        'lblUpfrontChargeAmt
        '
        Me.lblUpfrontChargeAmt.Location = New System.Drawing.Point(401, 188)
        Me.lblUpfrontChargeAmt.Margin = New System.Windows.Forms.Padding(4)
        Me.lblUpfrontChargeAmt.Name = "lblUpfrontChargeAmt"
        Me.lblUpfrontChargeAmt.Size = New System.Drawing.Size(140, 16)
        Me.lblUpfrontChargeAmt.TabIndex = 150
        Me.lblUpfrontChargeAmt.Text = "Upfront Charge Amount:"
        '
        'calcTotCommAmt
        '
        Me.calcTotCommAmt.Enabled = False
        Me.calcTotCommAmt.Location = New System.Drawing.Point(556, 411)
        Me.calcTotCommAmt.Margin = New System.Windows.Forms.Padding(4)
        Me.calcTotCommAmt.Name = "calcTotCommAmt"
        Me.calcTotCommAmt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcTotCommAmt.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcTotCommAmt.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcTotCommAmt.Size = New System.Drawing.Size(145, 22)
        ToolTipTitleItem17.Text = "Total Commission Amount"
        ToolTipItem16.LeftIndent = 6
        ToolTipItem16.Text = "Total Commission Amount"
        SuperToolTip13.Items.Add(ToolTipTitleItem17)
        SuperToolTip13.Items.Add(ToolTipItem16)
        Me.calcTotCommAmt.SuperTip = SuperToolTip13
        Me.calcTotCommAmt.TabIndex = 149
        '
        'lblChequeNumber
        '
        Me.lblChequeNumber.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblChequeNumber.Appearance.Options.UseBackColor = True
        Me.lblChequeNumber.Location = New System.Drawing.Point(20, 383)
        Me.lblChequeNumber.Margin = New System.Windows.Forms.Padding(4)
        Me.lblChequeNumber.MinimumSize = New System.Drawing.Size(110, 25)
        Me.lblChequeNumber.Name = "lblChequeNumber"
        Me.lblChequeNumber.Size = New System.Drawing.Size(116, 25)
        Me.lblChequeNumber.TabIndex = 158
        Me.lblChequeNumber.Text = "Payment Reference:"
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(401, 415)
        Me.LabelControl13.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(123, 16)
        Me.LabelControl13.TabIndex = 166
        Me.LabelControl13.Text = "Total Comm Amount:"
        '
        'lblTrnCode
        '
        Me.lblTrnCode.Location = New System.Drawing.Point(20, 103)
        Me.lblTrnCode.Margin = New System.Windows.Forms.Padding(4)
        Me.lblTrnCode.Name = "lblTrnCode"
        Me.lblTrnCode.Size = New System.Drawing.Size(104, 16)
        Me.lblTrnCode.TabIndex = 110
        Me.lblTrnCode.Text = "Transaction Type:"
        '
        'calcCpgCommAmt
        '
        Me.calcCpgCommAmt.Location = New System.Drawing.Point(556, 354)
        Me.calcCpgCommAmt.Margin = New System.Windows.Forms.Padding(4)
        Me.calcCpgCommAmt.Name = "calcCpgCommAmt"
        Me.calcCpgCommAmt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcCpgCommAmt.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcCpgCommAmt.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcCpgCommAmt.Size = New System.Drawing.Size(145, 22)
        ToolTipTitleItem3.Text = "Campaign Commission Amount"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Campaign Commission Amount"
        SuperToolTip5.Items.Add(ToolTipTitleItem3)
        SuperToolTip5.Items.Add(ToolTipItem2)
        Me.calcCpgCommAmt.SuperTip = SuperToolTip5
        Me.calcCpgCommAmt.TabIndex = 146
        '
        'txtChequeNo
        '
        Me.txtChequeNo.Location = New System.Drawing.Point(163, 383)
        Me.txtChequeNo.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.txtChequeNo.Name = "txtChequeNo"
        Me.txtChequeNo.Size = New System.Drawing.Size(172, 22)
        ToolTipTitleItem20.Text = "Cheque No"
        ToolTipItem19.LeftIndent = 6
        ToolTipItem19.Text = "Please Enter Cheque No"
        SuperToolTip16.Items.Add(ToolTipTitleItem20)
        SuperToolTip16.Items.Add(ToolTipItem19)
        Me.txtChequeNo.SuperTip = SuperToolTip16
        Me.txtChequeNo.TabIndex = 122
        '
        'lblCpgCommAmt
        '
        Me.lblCpgCommAmt.Location = New System.Drawing.Point(401, 358)
        Me.lblCpgCommAmt.Margin = New System.Windows.Forms.Padding(4)
        Me.lblCpgCommAmt.Name = "lblCpgCommAmt"
        Me.lblCpgCommAmt.Size = New System.Drawing.Size(151, 16)
        Me.lblCpgCommAmt.TabIndex = 165
        Me.lblCpgCommAmt.Text = "Campaign Comm Amount:"
        '
        'lblGrossProceed
        '
        Me.lblGrossProceed.Location = New System.Drawing.Point(401, 75)
        Me.lblGrossProceed.Margin = New System.Windows.Forms.Padding(4)
        Me.lblGrossProceed.Name = "lblGrossProceed"
        Me.lblGrossProceed.Size = New System.Drawing.Size(86, 16)
        Me.lblGrossProceed.TabIndex = 143
        Me.lblGrossProceed.Text = "Order Amount:"
        '
        'LblTotalUpfront
        '
        Me.LblTotalUpfront.Location = New System.Drawing.Point(401, 273)
        Me.LblTotalUpfront.Margin = New System.Windows.Forms.Padding(4)
        Me.LblTotalUpfront.Name = "LblTotalUpfront"
        Me.LblTotalUpfront.Size = New System.Drawing.Size(125, 16)
        Me.LblTotalUpfront.TabIndex = 164
        Me.LblTotalUpfront.Text = "Total Upfront Charge:"
        '
        'lblValueDate
        '
        Me.lblValueDate.Location = New System.Drawing.Point(20, 75)
        Me.lblValueDate.Margin = New System.Windows.Forms.Padding(4)
        Me.lblValueDate.Name = "lblValueDate"
        Me.lblValueDate.Size = New System.Drawing.Size(67, 16)
        Me.lblValueDate.TabIndex = 107
        Me.lblValueDate.Text = "Value Date:"
        '
        'calcTotUpfCharge
        '
        Me.calcTotUpfCharge.Enabled = False
        Me.calcTotUpfCharge.Location = New System.Drawing.Point(556, 270)
        Me.calcTotUpfCharge.Margin = New System.Windows.Forms.Padding(4)
        Me.calcTotUpfCharge.Name = "calcTotUpfCharge"
        Me.calcTotUpfCharge.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcTotUpfCharge.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcTotUpfCharge.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcTotUpfCharge.Size = New System.Drawing.Size(145, 22)
        ToolTipTitleItem26.Text = "Total Upfront Charge Amount"
        ToolTipItem25.LeftIndent = 6
        ToolTipItem25.Text = "Total Upfront Charge Amount"
        SuperToolTip22.Items.Add(ToolTipTitleItem26)
        SuperToolTip22.Items.Add(ToolTipItem25)
        Me.calcTotUpfCharge.SuperTip = SuperToolTip22
        Me.calcTotUpfCharge.TabIndex = 141
        '
        'lblPlan
        '
        Me.lblPlan.Location = New System.Drawing.Point(401, 498)
        Me.lblPlan.Margin = New System.Windows.Forms.Padding(4)
        Me.lblPlan.Name = "lblPlan"
        Me.lblPlan.Size = New System.Drawing.Size(29, 16)
        Me.lblPlan.TabIndex = 145
        Me.lblPlan.Text = "Plan:"
        Me.lblPlan.Visible = False
        '
        'calcCpgUpfrontAmt
        '
        Me.calcCpgUpfrontAmt.Location = New System.Drawing.Point(556, 213)
        Me.calcCpgUpfrontAmt.Margin = New System.Windows.Forms.Padding(4)
        Me.calcCpgUpfrontAmt.Name = "calcCpgUpfrontAmt"
        Me.calcCpgUpfrontAmt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    End Sub

End Class
