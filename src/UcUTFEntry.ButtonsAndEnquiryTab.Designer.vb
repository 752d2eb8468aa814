Partial Class UcUTFEntry
    Inherits DevExpress.XtraEditors.XtraUserControl

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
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
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcUTFEntry))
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
        Dim SuperToolTip21 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem21 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem21 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip22 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem22 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem22 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip23 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem23 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem23 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.calcCpgUpfrontAmt.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcCpgUpfrontAmt.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcCpgUpfrontAmt.Size = New System.Drawing.Size(145, 22)
        ToolTipTitleItem1.Text = "Campaign Upfront Amount"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Campaign Upfront Amount"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.calcCpgUpfrontAmt.SuperTip = SuperToolTip1
        Me.calcCpgUpfrontAmt.TabIndex = 139
        Me.lblTradeDate.Location = New System.Drawing.Point(18, 47)
        Me.lblTradeDate.Margin = New System.Windows.Forms.Padding(4)
        Me.lblTradeDate.Name = "lblTradeDate"
        Me.lblTradeDate.Size = New System.Drawing.Size(69, 16)
        Me.lblTradeDate.TabIndex = 105
        Me.lblTradeDate.Text = "Trade Date:"
        Me.lblCpgUpFrontAmt.Location = New System.Drawing.Point(401, 217)
        Me.lblCpgUpFrontAmt.Margin = New System.Windows.Forms.Padding(4)
        Me.lblCpgUpFrontAmt.Name = "lblCpgUpFrontAmt"
        Me.lblCpgUpFrontAmt.Size = New System.Drawing.Size(139, 16)
        Me.lblCpgUpFrontAmt.TabIndex = 163
        Me.lblCpgUpFrontAmt.Text = "Campaign Disc. Upfront:"
        Me.calcOrderPrice.Location = New System.Drawing.Point(556, 128)
        Me.calcOrderPrice.Margin = New System.Windows.Forms.Padding(4)
        Me.calcOrderPrice.Name = "calcOrderPrice"
        Me.calcOrderPrice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.calcOrderPrice.Properties.MaskSettings.Set("mask", "f12")
        Me.calcOrderPrice.Properties.Precision = 12
        Me.calcOrderPrice.Size = New System.Drawing.Size(145, 22)
        ToolTipTitleItem2.Text = "Order Price"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Please Enter Order Price"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.calcOrderPrice.SuperTip = SuperToolTip2
        Me.calcOrderPrice.TabIndex = 136
        Me.LblUpfrontGST.Location = New System.Drawing.Point(401, 302)
        Me.LblUpfrontGST.Margin = New System.Windows.Forms.Padding(4)
        Me.LblUpfrontGST.Name = "LblUpfrontGST"
        Me.LblUpfrontGST.Size = New System.Drawing.Size(120, 16)
        Me.LblUpfrontGST.TabIndex = 162
        Me.LblUpfrontGST.Text = "Upfront Tax Amount:"
        Me.lblCampaign.Location = New System.Drawing.Point(20, 302)
        Me.lblCampaign.Margin = New System.Windows.Forms.Padding(4)
        Me.lblCampaign.Name = "lblCampaign"
        Me.lblCampaign.Size = New System.Drawing.Size(62, 16)
        Me.lblCampaign.TabIndex = 148
        Me.lblCampaign.Text = "Campaign:"
        Me.CalcUpfrontGSTAmt.Location = New System.Drawing.Point(556, 298)
        Me.CalcUpfrontGSTAmt.Margin = New System.Windows.Forms.Padding(4)
        Me.CalcUpfrontGSTAmt.Name = "CalcUpfrontGSTAmt"
        Me.CalcUpfrontGSTAmt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CalcUpfrontGSTAmt.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.CalcUpfrontGSTAmt.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcUpfrontGSTAmt.Size = New System.Drawing.Size(145, 22)
        ToolTipTitleItem3.Text = "Upfront Charge GST Amount"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Upfront Charge GST Amount"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.CalcUpfrontGSTAmt.SuperTip = SuperToolTip3
        Me.CalcUpfrontGSTAmt.TabIndex = 142
        Me.calcOrderUnits.Location = New System.Drawing.Point(556, 100)
        Me.calcOrderUnits.Margin = New System.Windows.Forms.Padding(4)
        Me.calcOrderUnits.Name = "calcOrderUnits"
        Me.calcOrderUnits.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.calcOrderUnits.Properties.DisplayFormat.FormatString = "#,##0.0000;(#,##0.0000);0.0000"
        Me.calcOrderUnits.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcOrderUnits.Properties.MaskSettings.Set("mask", "n4")
        Me.calcOrderUnits.Size = New System.Drawing.Size(145, 22)
        ToolTipTitleItem4.Text = "Order Units"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Please Enter Order Units"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.calcOrderUnits.SuperTip = SuperToolTip4
        Me.calcOrderUnits.TabIndex = 134
        Me.lblOrderUnits.Location = New System.Drawing.Point(401, 103)
        Me.lblOrderUnits.Margin = New System.Windows.Forms.Padding(4)
        Me.lblOrderUnits.Name = "lblOrderUnits"
        Me.lblOrderUnits.Size = New System.Drawing.Size(70, 16)
        Me.lblOrderUnits.TabIndex = 129
        Me.lblOrderUnits.Text = "Order Units:"
        Me.txtOrderID.Enabled = False
        Me.txtOrderID.Location = New System.Drawing.Point(556, 495)
        Me.txtOrderID.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.txtOrderID.Name = "txtOrderID"
        Me.txtOrderID.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtOrderID.Properties.Appearance.Options.UseBackColor = True
        Me.txtOrderID.Size = New System.Drawing.Size(131, 22)
        ToolTipTitleItem5.Text = "Order ID"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Order ID"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.txtOrderID.SuperTip = SuperToolTip5
        Me.txtOrderID.TabIndex = 108
        Me.txtOrderID.Visible = False
        Me.lblOrderPrice.Location = New System.Drawing.Point(401, 132)
        Me.lblOrderPrice.Margin = New System.Windows.Forms.Padding(4)
        Me.lblOrderPrice.Name = "lblOrderPrice"
        Me.lblOrderPrice.Size = New System.Drawing.Size(70, 16)
        Me.lblOrderPrice.TabIndex = 130
        Me.lblOrderPrice.Text = "Order Price:"
        Me.txtChargeCode.Enabled = False
        Me.txtChargeCode.Location = New System.Drawing.Point(698, 495)
        Me.txtChargeCode.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.txtChargeCode.Name = "txtChargeCode"
        Me.txtChargeCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtChargeCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtChargeCode.Size = New System.Drawing.Size(145, 22)
        ToolTipTitleItem6.Text = "Order ID"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Order ID"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.txtChargeCode.SuperTip = SuperToolTip6
        Me.txtChargeCode.TabIndex = 159
        Me.txtChargeCode.Visible = False
        Me.cmbTrnCode.Location = New System.Drawing.Point(163, 100)
        Me.cmbTrnCode.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbTrnCode.Name = "cmbTrnCode"
        Me.cmbTrnCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbTrnCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbTrnCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cmbTrnCode.Properties.Items.AddRange(New Object() {"Purchase", "Redeem"})
        Me.cmbTrnCode.Properties.Tag = "TRN"
        Me.cmbTrnCode.Size = New System.Drawing.Size(130, 22)
        ToolTipTitleItem7.Text = "Transaction Code"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Please Select Transaction Type"
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.cmbTrnCode.SuperTip = SuperToolTip7
        Me.cmbTrnCode.TabIndex = 109
        Me.calcNetInvAmt.Location = New System.Drawing.Point(556, 468)
        Me.calcNetInvAmt.Margin = New System.Windows.Forms.Padding(4)
        Me.calcNetInvAmt.Name = "calcNetInvAmt"
        Me.calcNetInvAmt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.calcNetInvAmt.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcNetInvAmt.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcNetInvAmt.Size = New System.Drawing.Size(145, 22)
        ToolTipTitleItem8.Text = "Net Amount"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Order Amount - Upfront Charges - Bank Charges"
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.calcNetInvAmt.SuperTip = SuperToolTip8
        Me.calcNetInvAmt.TabIndex = 152
        Me.RGInvestMode.Location = New System.Drawing.Point(556, 43)
        Me.RGInvestMode.Margin = New System.Windows.Forms.Padding(4)
        Me.RGInvestMode.Name = "RGInvestMode"
        Me.RGInvestMode.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Amount"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Units")})
        Me.RGInvestMode.Size = New System.Drawing.Size(173, 27)
        ToolTipTitleItem9.Text = "Investment Type"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Please Select Investment Type"
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.RGInvestMode.SuperTip = SuperToolTip9
        Me.RGInvestMode.TabIndex = 132
        Me.calcProceed.Location = New System.Drawing.Point(556, 71)
        Me.calcProceed.Margin = New System.Windows.Forms.Padding(4)
        Me.calcProceed.Name = "calcProceed"
        Me.calcProceed.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.calcProceed.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcProceed.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcProceed.Size = New System.Drawing.Size(145, 22)
        ToolTipTitleItem10.Text = "Order Amount"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "Please Enter Order Amount"
        SuperToolTip10.Items.Add(ToolTipTitleItem10)
        SuperToolTip10.Items.Add(ToolTipItem10)
        Me.calcProceed.SuperTip = SuperToolTip10
        Me.calcProceed.TabIndex = 133
        Me.lblInvestMode.Location = New System.Drawing.Point(401, 48)
        Me.lblInvestMode.Margin = New System.Windows.Forms.Padding(4)
        Me.lblInvestMode.Name = "lblInvestMode"
        Me.lblInvestMode.Size = New System.Drawing.Size(56, 16)
        Me.lblInvestMode.TabIndex = 160
        Me.lblInvestMode.Text = "Invest By:"
        Me.PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl6.Controls.Add(Me.GroupControl2)
        Me.PanelControl6.Controls.Add(Me.GroupControl3)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl6.Location = New System.Drawing.Point(0, 559)
        Me.PanelControl6.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(871, 116)
        Me.PanelControl6.TabIndex = 1
        Me.GroupControl2.Controls.Add(Me.ListBreachDetails)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl2.Location = New System.Drawing.Point(390, 0)
        Me.GroupControl2.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(481, 116)
        Me.GroupControl2.TabIndex = 101
        Me.GroupControl2.Text = "Minimum Requirement Check"
        Me.ListBreachDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBreachDetails.Location = New System.Drawing.Point(2, 28)
        Me.ListBreachDetails.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.ListBreachDetails.Name = "ListBreachDetails"
        Me.ListBreachDetails.Size = New System.Drawing.Size(477, 86)
        Me.ListBreachDetails.TabIndex = 74
        Me.GroupControl3.Controls.Add(Me.ListRemarks)
        Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupControl3.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl3.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(390, 116)
        Me.GroupControl3.TabIndex = 102
        Me.GroupControl3.Text = "Holding Status"
        Me.ListRemarks.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListRemarks.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListRemarks.Location = New System.Drawing.Point(2, 28)
        Me.ListRemarks.Margin = New System.Windows.Forms.Padding(4)
        Me.ListRemarks.Name = "ListRemarks"
        Me.ListRemarks.Size = New System.Drawing.Size(386, 86)
        Me.ListRemarks.TabIndex = 73
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.btnRefresh)
        Me.PanelControl4.Controls.Add(Me.btnAddToGrid)
        Me.PanelControl4.Controls.Add(Me.btnSave)
        Me.PanelControl4.Controls.Add(Me.btnReset)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl4.Location = New System.Drawing.Point(0, 675)
        Me.PanelControl4.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(871, 78)
        Me.PanelControl4.TabIndex = 1
        Me.btnRefresh.Appearance.Options.UseTextOptions = True
        Me.btnRefresh.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnRefresh.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnRefresh.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnRefresh.ImageOptions.SvgImage = CType(resources.GetObject("btnRefresh.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnRefresh.Location = New System.Drawing.Point(0, 0)
        Me.btnRefresh.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(135, 78)
        ToolTipTitleItem11.Text = "Refresh"
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = "Click to Refresh Commission Calculation and Holding Status"
        SuperToolTip11.Items.Add(ToolTipTitleItem11)
        SuperToolTip11.Items.Add(ToolTipItem11)
        Me.btnRefresh.SuperTip = SuperToolTip11
        Me.btnRefresh.TabIndex = 39
        Me.btnRefresh.Text = "Refresh Limit && Status"
        Me.btnAddToGrid.Appearance.Options.UseTextOptions = True
        Me.btnAddToGrid.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnAddToGrid.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnAddToGrid.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnAddToGrid.ImageOptions.SvgImage = CType(resources.GetObject("btnAddToGrid.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnAddToGrid.Location = New System.Drawing.Point(521, 0)
        Me.btnAddToGrid.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.btnAddToGrid.Name = "btnAddToGrid"
        Me.btnAddToGrid.Size = New System.Drawing.Size(110, 78)
        ToolTipTitleItem12.Text = "Add to Grid"
        ToolTipItem12.LeftIndent = 6
        ToolTipItem12.Text = "Click to add order to Grid"
        SuperToolTip12.Items.Add(ToolTipTitleItem12)
        SuperToolTip12.Items.Add(ToolTipItem12)
        Me.btnAddToGrid.SuperTip = SuperToolTip12
        Me.btnAddToGrid.TabIndex = 40
        Me.btnAddToGrid.Text = "Add to Grid"
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnSave.ImageOptions.SvgImage = CType(resources.GetObject("btnSave.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnSave.Location = New System.Drawing.Point(631, 0)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(110, 78)
        ToolTipTitleItem13.Text = "Save Orders"
        ToolTipItem13.LeftIndent = 6
        ToolTipItem13.Text = "Click to Save Orders"
        SuperToolTip13.Items.Add(ToolTipTitleItem13)
        SuperToolTip13.Items.Add(ToolTipItem13)
        Me.btnSave.SuperTip = SuperToolTip13
        Me.btnSave.TabIndex = 41
        Me.btnSave.Text = "Save"
        Me.btnReset.Appearance.Options.UseTextOptions = True
        Me.btnReset.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnReset.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnReset.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnReset.ImageOptions.SvgImage = CType(resources.GetObject("btnReset.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnReset.Location = New System.Drawing.Point(741, 0)
        Me.btnReset.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(130, 78)
        ToolTipTitleItem14.Text = "Reset"
        ToolTipItem14.LeftIndent = 6
        ToolTipItem14.Text = "Click to Reset the Screen"
        SuperToolTip14.Items.Add(ToolTipTitleItem14)
        SuperToolTip14.Items.Add(ToolTipItem14)
        Me.btnReset.SuperTip = SuperToolTip14
        Me.btnReset.TabIndex = 42
        Me.btnReset.Text = "Reset| Refresh Screen"
        Me.XtraTabPage2.Controls.Add(Me.PanelControl8)
        Me.XtraTabPage2.Margin = New System.Windows.Forms.Padding(4)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.PageVisible = False
        Me.XtraTabPage2.Size = New System.Drawing.Size(871, 753)
        Me.XtraTabPage2.Text = "Enquiry Mode"
        Me.PanelControl8.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl8.Controls.Add(Me.LabelControl8)
        Me.PanelControl8.Controls.Add(Me.dtpEEndDate)
        Me.PanelControl8.Controls.Add(Me.Label2)
        Me.PanelControl8.Controls.Add(Me.GroupControl1)
        Me.PanelControl8.Controls.Add(Me.LabelControl1)
        Me.PanelControl8.Controls.Add(Me.LabelControl3)
        Me.PanelControl8.Controls.Add(Me.LabelControl4)
        Me.PanelControl8.Controls.Add(Me.cmbEAgentCode)
        Me.PanelControl8.Controls.Add(Me.dtpEStartDate)
        Me.PanelControl8.Controls.Add(Me.LabelControl5)
        Me.PanelControl8.Controls.Add(Me.cmbEFundCode)
        Me.PanelControl8.Controls.Add(Me.cmbEAccountCode)
        Me.PanelControl8.Controls.Add(Me.Panel3)
        Me.PanelControl8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl8.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl8.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl8.Name = "PanelControl8"
        Me.PanelControl8.Size = New System.Drawing.Size(871, 753)
        Me.PanelControl8.TabIndex = 0
        Me.LabelControl8.Location = New System.Drawing.Point(33, 66)
        Me.LabelControl8.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(83, 16)
        Me.LabelControl8.TabIndex = 85
        Me.LabelControl8.Text = "Trade Date To"
        Me.dtpEEndDate.EditValue = Nothing
        Me.dtpEEndDate.Location = New System.Drawing.Point(164, 62)
        Me.dtpEEndDate.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.dtpEEndDate.Name = "dtpEEndDate"
        Me.dtpEEndDate.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtpEEndDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpEEndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.dtpEEndDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpEEndDate.Size = New System.Drawing.Size(150, 22)
        ToolTipTitleItem15.Text = "Trade Date"
        ToolTipItem15.LeftIndent = 6
        ToolTipItem15.Text = "Please Enter Trade Date"
        SuperToolTip15.Items.Add(ToolTipTitleItem15)
        SuperToolTip15.Items.Add(ToolTipItem15)
        Me.dtpEEndDate.SuperTip = SuperToolTip15
        Me.dtpEEndDate.TabIndex = 84
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Label2.Location = New System.Drawing.Point(30, 228)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(287, 17)
        Me.Label2.TabIndex = 82
        Me.Label2.Text = "* Double click on grid row to edit order details"
        Me.GroupControl1.Controls.Add(Me.Panel4)
        Me.GroupControl1.Location = New System.Drawing.Point(34, 277)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(304, 226)
        Me.GroupControl1.TabIndex = 83
        Me.GroupControl1.Text = "Cheque No. Reconciliation"
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.calcETotalAmount)
        Me.Panel4.Controls.Add(Me.calcETotalUnits)
        Me.Panel4.Controls.Add(Me.LabelControl7)
        Me.Panel4.Controls.Add(Me.btnSearch)
        Me.Panel4.Controls.Add(Me.LabelControl6)
        Me.Panel4.Controls.Add(Me.txtEChequeNo)
        Me.Panel4.Controls.Add(Me.LabelControl2)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(2, 28)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(300, 196)
        Me.Panel4.TabIndex = 0
        Me.calcETotalAmount.Location = New System.Drawing.Point(135, 139)
        Me.calcETotalAmount.Margin = New System.Windows.Forms.Padding(4)
        Me.calcETotalAmount.Name = "calcETotalAmount"
        Me.calcETotalAmount.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.calcETotalAmount.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcETotalAmount.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcETotalAmount.Size = New System.Drawing.Size(150, 22)
        ToolTipTitleItem16.Text = "Order Amount"
        ToolTipItem16.LeftIndent = 6
        ToolTipItem16.Text = "Total Order Amount"
        SuperToolTip16.Items.Add(ToolTipTitleItem16)
        SuperToolTip16.Items.Add(ToolTipItem16)
        Me.calcETotalAmount.SuperTip = SuperToolTip16
        Me.calcETotalAmount.TabIndex = 8
        Me.calcETotalUnits.Location = New System.Drawing.Point(135, 110)
        Me.calcETotalUnits.Margin = New System.Windows.Forms.Padding(4)
        Me.calcETotalUnits.Name = "calcETotalUnits"
        Me.calcETotalUnits.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.calcETotalUnits.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcETotalUnits.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcETotalUnits.Size = New System.Drawing.Size(150, 22)
        ToolTipTitleItem17.Text = "Order Units"
        ToolTipItem17.LeftIndent = 6
        ToolTipItem17.Text = "Total Order Units"
        SuperToolTip17.Items.Add(ToolTipTitleItem17)
        SuperToolTip17.Items.Add(ToolTipItem17)
        Me.calcETotalUnits.SuperTip = SuperToolTip17
        Me.calcETotalUnits.TabIndex = 7
        Me.LabelControl7.Location = New System.Drawing.Point(20, 148)
        Me.LabelControl7.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(77, 16)
        Me.LabelControl7.TabIndex = 4
        Me.LabelControl7.Text = "Total Amount"
        Me.btnSearch.Location = New System.Drawing.Point(206, 62)
        Me.btnSearch.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(72, 28)
        ToolTipTitleItem18.Text = "Search"
        ToolTipItem18.LeftIndent = 6
        ToolTipItem18.Text = "Get the total order units and order amount in the grid for the particular cheque " &
    "no. "
        SuperToolTip18.Items.Add(ToolTipTitleItem18)
        SuperToolTip18.Items.Add(ToolTipItem18)
        Me.btnSearch.SuperTip = SuperToolTip18
        Me.btnSearch.TabIndex = 6
        Me.btnSearch.Text = "Search"
        Me.LabelControl6.Location = New System.Drawing.Point(20, 114)
        Me.LabelControl6.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(61, 16)
        Me.LabelControl6.TabIndex = 2
        Me.LabelControl6.Text = "Total Units"
        Me.txtEChequeNo.Location = New System.Drawing.Point(135, 30)
        Me.txtEChequeNo.Margin = New System.Windows.Forms.Padding(4)
        Me.txtEChequeNo.Name = "txtEChequeNo"
        Me.txtEChequeNo.Size = New System.Drawing.Size(150, 22)
        ToolTipTitleItem19.Text = "Cheque No."
        ToolTipItem19.LeftIndent = 6
        ToolTipItem19.Text = "Please Enter Cheque No."
        SuperToolTip19.Items.Add(ToolTipTitleItem19)
        SuperToolTip19.Items.Add(ToolTipItem19)
        Me.txtEChequeNo.SuperTip = SuperToolTip19
        Me.txtEChequeNo.TabIndex = 5
        Me.LabelControl2.Location = New System.Drawing.Point(20, 34)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(111, 16)
        Me.LabelControl2.TabIndex = 0
        Me.LabelControl2.Text = "Payment Reference"
        Me.LabelControl1.Location = New System.Drawing.Point(34, 36)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(98, 16)
        Me.LabelControl1.TabIndex = 78
        Me.LabelControl1.Text = "Trade Date From"
        Me.LabelControl3.Location = New System.Drawing.Point(34, 94)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(92, 16)
        Me.LabelControl3.TabIndex = 79
        Me.LabelControl3.Text = "Port. Fund Code"
        Me.LabelControl4.Location = New System.Drawing.Point(33, 126)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(78, 16)
        Me.LabelControl4.TabIndex = 80
        Me.LabelControl4.Text = "Account Code"
        Me.cmbEAgentCode.Location = New System.Drawing.Point(164, 155)
        Me.cmbEAgentCode.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbEAgentCode.Name = "cmbEAgentCode"
        Me.cmbEAgentCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbEAgentCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbEAgentCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbEAgentCode.Properties.DropDownRows = 8
        Me.cmbEAgentCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbEAgentCode.Properties.HotTrackItems = False
        Me.cmbEAgentCode.Properties.NullText = ""
        Me.cmbEAgentCode.Properties.PopupWidth = 408
        Me.cmbEAgentCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.cmbEAgentCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbEAgentCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbEAgentCode.Size = New System.Drawing.Size(150, 22)
        ToolTipTitleItem20.Text = "Agent Code"
        ToolTipItem20.LeftIndent = 6
        ToolTipItem20.Text = "Please Enter Agent Code"
        SuperToolTip20.Items.Add(ToolTipTitleItem20)
        SuperToolTip20.Items.Add(ToolTipItem20)
        Me.cmbEAgentCode.SuperTip = SuperToolTip20
        Me.cmbEAgentCode.TabIndex = 77
        Me.dtpEStartDate.EditValue = Nothing
        Me.dtpEStartDate.Location = New System.Drawing.Point(164, 32)
        Me.dtpEStartDate.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.dtpEStartDate.Name = "dtpEStartDate"
        Me.dtpEStartDate.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtpEStartDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpEStartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.dtpEStartDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpEStartDate.Size = New System.Drawing.Size(150, 22)
        ToolTipTitleItem21.Text = "Trade Date"
        ToolTipItem21.LeftIndent = 6
        ToolTipItem21.Text = "Please Enter Trade Date"
        SuperToolTip21.Items.Add(ToolTipTitleItem21)
        SuperToolTip21.Items.Add(ToolTipItem21)
        Me.dtpEStartDate.SuperTip = SuperToolTip21
        Me.dtpEStartDate.TabIndex = 74
        Me.LabelControl5.Location = New System.Drawing.Point(34, 158)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(66, 16)
        Me.LabelControl5.TabIndex = 81
        Me.LabelControl5.Text = "Agent Code"
        Me.cmbEFundCode.Location = New System.Drawing.Point(164, 91)
        Me.cmbEFundCode.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbEFundCode.Name = "cmbEFundCode"
        Me.cmbEFundCode.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.cmbEFundCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbEFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbEFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbEFundCode.Properties.DropDownRows = 8
        Me.cmbEFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbEFundCode.Properties.HotTrackItems = False
        Me.cmbEFundCode.Properties.NullText = ""
        Me.cmbEFundCode.Properties.PopupWidth = 408
        Me.cmbEFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.cmbEFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbEFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbEFundCode.Size = New System.Drawing.Size(150, 22)
        ToolTipTitleItem22.Text = "Fund Code"
        ToolTipItem22.LeftIndent = 6
        ToolTipItem22.Text = "Please Enter Fund Code"
        SuperToolTip22.Items.Add(ToolTipTitleItem22)
        SuperToolTip22.Items.Add(ToolTipItem22)
        Me.cmbEFundCode.SuperTip = SuperToolTip22
        Me.cmbEFundCode.TabIndex = 75
        Me.cmbEAccountCode.Location = New System.Drawing.Point(164, 123)
        Me.cmbEAccountCode.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbEAccountCode.Name = "cmbEAccountCode"
        Me.cmbEAccountCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbEAccountCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbEAccountCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbEAccountCode.Properties.DropDownRows = 8
        Me.cmbEAccountCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbEAccountCode.Properties.HotTrackItems = False
        Me.cmbEAccountCode.Properties.NullText = ""
        Me.cmbEAccountCode.Properties.PopupWidth = 408
        Me.cmbEAccountCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.cmbEAccountCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbEAccountCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbEAccountCode.Size = New System.Drawing.Size(150, 22)
        ToolTipTitleItem23.Text = "Account Code"
        ToolTipItem23.LeftIndent = 6
        ToolTipItem23.Text = "Please Enter Account Code"
        SuperToolTip23.Items.Add(ToolTipTitleItem23)
        SuperToolTip23.Items.Add(ToolTipItem23)
        Me.cmbEAccountCode.SuperTip = SuperToolTip23
        Me.cmbEAccountCode.TabIndex = 76
        Me.Panel3.Controls.Add(Me.btnExcel)
        Me.Panel3.Controls.Add(Me.btnEnquiry)
        Me.Panel3.Controls.Add(Me.btnEReset)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 693)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(871, 60)
        Me.Panel3.TabIndex = 59
        Me.btnExcel.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnExcel.Location = New System.Drawing.Point(541, 0)
        Me.btnExcel.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(110, 60)
    End Sub

End Class
