Partial Class UcUTFHomeIncomeDistEvent
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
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
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.GroupBox5.Controls.Add(Me.btnDailyView)
        Me.GroupBox5.Controls.Add(Me.btnDailySave)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox5.Location = New System.Drawing.Point(1858, 0)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GroupBox5.Size = New System.Drawing.Size(447, 187)
        Me.GroupBox5.TabIndex = 32
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Process"
        '
        'btnDailyView
        '
        Me.btnDailyView.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnDailyView.ImageOptions.Image = My.Resources.Resources.Fendaren_Search
        Me.btnDailyView.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnDailyView.Location = New System.Drawing.Point(44, 69)
        Me.btnDailyView.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnDailyView.Name = "btnDailyView"
        Me.btnDailyView.Size = New System.Drawing.Size(165, 67)
        ToolTipTitleItem1.Text = "View"
        ToolTipItem1.Text = "Click to View Daily Income Distribution"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnDailyView.SuperTip = SuperToolTip1
        Me.btnDailyView.TabIndex = 5
        Me.btnDailyView.Text = "View"
        '
        'btnDailySave
        '
        Me.btnDailySave.ImageOptions.Image = CType(resources.GetObject("btnDailySave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDailySave.Location = New System.Drawing.Point(218, 69)
        Me.btnDailySave.Margin = New System.Windows.Forms.Padding(4, 1, 4, 1)
        Me.btnDailySave.Name = "btnDailySave"
        Me.btnDailySave.Size = New System.Drawing.Size(165, 67)
        ToolTipTitleItem2.Text = "Save"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Click to Save Income Distribution"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.btnDailySave.SuperTip = SuperToolTip2
        Me.btnDailySave.TabIndex = 6
        Me.btnDailySave.Text = "Save"
        '
        'grpDailyIncDistDetails
        '
        Me.grpDailyIncDistDetails.Controls.Add(Me.chkDailyMonthly)
        Me.grpDailyIncDistDetails.Controls.Add(Me.chkDailySelectAll)
        Me.grpDailyIncDistDetails.Controls.Add(Me.lblDailyReinvestDate)
        Me.grpDailyIncDistDetails.Controls.Add(Me.dtpDailyReinvestDate)
        Me.grpDailyIncDistDetails.Controls.Add(Me.dtpDailyExDateTo)
        Me.grpDailyIncDistDetails.Controls.Add(Me.lblDailyDateTo)
        Me.grpDailyIncDistDetails.Controls.Add(Me.cmbDailyStockCode)
        Me.grpDailyIncDistDetails.Controls.Add(Me.lblDailyDateFrom)
        Me.grpDailyIncDistDetails.Controls.Add(Me.dtpDailyExDateFrom)
        Me.grpDailyIncDistDetails.Controls.Add(Me.MemoDailyStockName)
        Me.grpDailyIncDistDetails.Controls.Add(Me.lblDailyStockName)
        Me.grpDailyIncDistDetails.Controls.Add(Me.lblDailyStockCode)
        Me.grpDailyIncDistDetails.Dock = System.Windows.Forms.DockStyle.Left
        Me.grpDailyIncDistDetails.Location = New System.Drawing.Point(0, 0)
        Me.grpDailyIncDistDetails.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.grpDailyIncDistDetails.Name = "grpDailyIncDistDetails"
        Me.grpDailyIncDistDetails.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.grpDailyIncDistDetails.Size = New System.Drawing.Size(1858, 187)
        Me.grpDailyIncDistDetails.TabIndex = 1
        Me.grpDailyIncDistDetails.TabStop = False
        Me.grpDailyIncDistDetails.Text = "Stock Details"
        '
        'chkDailyMonthly
        '
        Me.chkDailyMonthly.Enabled = False
        Me.chkDailyMonthly.Location = New System.Drawing.Point(555, 136)
        Me.chkDailyMonthly.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.chkDailyMonthly.Name = "chkDailyMonthly"
        Me.chkDailyMonthly.Properties.Caption = "chkDailyMonthly"
        Me.chkDailyMonthly.Size = New System.Drawing.Size(166, 25)
        ToolTipTitleItem3.Text = "Description"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Tick when process monthly"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.chkDailyMonthly.SuperTip = SuperToolTip3
        Me.chkDailyMonthly.TabIndex = 40
        '
        'chkDailySelectAll
        '
        Me.chkDailySelectAll.Location = New System.Drawing.Point(408, 136)
        Me.chkDailySelectAll.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkDailySelectAll.Name = "chkDailySelectAll"
        Me.chkDailySelectAll.Properties.Caption = "chkSelectAll"
        Me.chkDailySelectAll.Size = New System.Drawing.Size(124, 25)
        Me.chkDailySelectAll.TabIndex = 39
        '
        'lblDailyReinvestDate
        '
        Me.lblDailyReinvestDate.Location = New System.Drawing.Point(39, 139)
        Me.lblDailyReinvestDate.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.lblDailyReinvestDate.Name = "lblDailyReinvestDate"
        Me.lblDailyReinvestDate.Size = New System.Drawing.Size(96, 19)
        Me.lblDailyReinvestDate.TabIndex = 38
        Me.lblDailyReinvestDate.Text = "Reinvest Date"
        '
        'dtpDailyReinvestDate
        '
        Me.dtpDailyReinvestDate.EditValue = Nothing
        Me.dtpDailyReinvestDate.Location = New System.Drawing.Point(158, 134)
        Me.dtpDailyReinvestDate.Margin = New System.Windows.Forms.Padding(4, 1, 4, 1)
        Me.dtpDailyReinvestDate.Name = "dtpDailyReinvestDate"
        Me.dtpDailyReinvestDate.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtpDailyReinvestDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpDailyReinvestDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDailyReinvestDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpDailyReinvestDate.Size = New System.Drawing.Size(219, 26)
        ToolTipTitleItem4.Text = "Ex Date"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Please Enter Ex Date"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.dtpDailyReinvestDate.SuperTip = SuperToolTip4
        Me.dtpDailyReinvestDate.TabIndex = 37
        '
        'dtpDailyExDateTo
        '
        Me.dtpDailyExDateTo.EditValue = Nothing
        Me.dtpDailyExDateTo.Location = New System.Drawing.Point(159, 99)
        Me.dtpDailyExDateTo.Margin = New System.Windows.Forms.Padding(4, 1, 4, 1)
        Me.dtpDailyExDateTo.Name = "dtpDailyExDateTo"
        Me.dtpDailyExDateTo.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpDailyExDateTo.Properties.Appearance.Options.UseBackColor = True
        Me.dtpDailyExDateTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDailyExDateTo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpDailyExDateTo.Size = New System.Drawing.Size(219, 26)
        ToolTipTitleItem5.Text = "Ex Date"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Please Enter Ex Date"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.dtpDailyExDateTo.SuperTip = SuperToolTip5
        Me.dtpDailyExDateTo.TabIndex = 36
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.DxValidationDaily.SetValidationRule(Me.dtpDailyExDateTo, ConditionValidationRule1)
        '
        'lblDailyDateTo
        '
        Me.lblDailyDateTo.Location = New System.Drawing.Point(39, 104)
        Me.lblDailyDateTo.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.lblDailyDateTo.Name = "lblDailyDateTo"
        Me.lblDailyDateTo.Size = New System.Drawing.Size(78, 19)
        Me.lblDailyDateTo.TabIndex = 35
        Me.lblDailyDateTo.Text = "Ex Date To"
        '
        'cmbDailyStockCode
        '
        Me.cmbDailyStockCode.Location = New System.Drawing.Point(159, 29)
        Me.cmbDailyStockCode.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cmbDailyStockCode.Name = "cmbDailyStockCode"
        Me.cmbDailyStockCode.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.cmbDailyStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbDailyStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbDailyStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbDailyStockCode.Properties.DropDownRows = 8
        Me.cmbDailyStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbDailyStockCode.Properties.HotTrackItems = False
        Me.cmbDailyStockCode.Properties.NullText = ""
        Me.cmbDailyStockCode.Properties.PopupWidth = 523
        Me.cmbDailyStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbDailyStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbDailyStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbDailyStockCode.Size = New System.Drawing.Size(219, 26)
        ToolTipTitleItem6.Text = "Event ID"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Please Enter Event ID or Press New Event"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.cmbDailyStockCode.SuperTip = SuperToolTip6
        Me.cmbDailyStockCode.TabIndex = 1
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.DxValidationDaily.SetValidationRule(Me.cmbDailyStockCode, ConditionValidationRule2)
        '
        'lblDailyDateFrom
        '
        Me.lblDailyDateFrom.Location = New System.Drawing.Point(39, 69)
        Me.lblDailyDateFrom.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.lblDailyDateFrom.Name = "lblDailyDateFrom"
        Me.lblDailyDateFrom.Size = New System.Drawing.Size(96, 19)
        Me.lblDailyDateFrom.TabIndex = 34
        Me.lblDailyDateFrom.Text = "Ex Date From"
        '
        'dtpDailyExDateFrom
        '
        Me.dtpDailyExDateFrom.EditValue = Nothing
        Me.dtpDailyExDateFrom.Location = New System.Drawing.Point(159, 64)
        Me.dtpDailyExDateFrom.Margin = New System.Windows.Forms.Padding(4, 1, 4, 1)
        Me.dtpDailyExDateFrom.Name = "dtpDailyExDateFrom"
        Me.dtpDailyExDateFrom.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpDailyExDateFrom.Properties.Appearance.Options.UseBackColor = True
        Me.dtpDailyExDateFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDailyExDateFrom.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpDailyExDateFrom.Size = New System.Drawing.Size(219, 26)
        ToolTipTitleItem7.Text = "Ex Date"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Please Enter Ex Date"
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.dtpDailyExDateFrom.SuperTip = SuperToolTip7
        Me.dtpDailyExDateFrom.TabIndex = 2
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.DxValidationDaily.SetValidationRule(Me.dtpDailyExDateFrom, ConditionValidationRule3)
        '
        'MemoDailyStockName
        '
        Me.MemoDailyStockName.Enabled = False
        Me.MemoDailyStockName.Location = New System.Drawing.Point(555, 32)
        Me.MemoDailyStockName.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.MemoDailyStockName.Name = "MemoDailyStockName"
        Me.MemoDailyStockName.Size = New System.Drawing.Size(384, 56)
        Me.MemoDailyStockName.TabIndex = 32
        '
        'lblDailyStockName
        '
        Me.lblDailyStockName.Location = New System.Drawing.Point(408, 35)
        Me.lblDailyStockName.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.lblDailyStockName.Name = "lblDailyStockName"
        Me.lblDailyStockName.Size = New System.Drawing.Size(84, 19)
        Me.lblDailyStockName.TabIndex = 30
        Me.lblDailyStockName.Text = "Stock Name"
        '
        'lblDailyStockCode
        '
        Me.lblDailyStockCode.Location = New System.Drawing.Point(39, 34)
        Me.lblDailyStockCode.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.lblDailyStockCode.Name = "lblDailyStockCode"
        Me.lblDailyStockCode.Size = New System.Drawing.Size(79, 19)
        Me.lblDailyStockCode.TabIndex = 28
        Me.lblDailyStockCode.Text = "Stock Code"
        '
        'UcUTFHomeIncomeDistEvent
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.xtcEvent)
        Me.Controls.Add(Me.pHeader)
        Me.Name = "UcUTFHomeIncomeDistEvent"
        Me.Size = New System.Drawing.Size(2307, 881)
        Me.pHeader.ResumeLayout(False)
        Me.pHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xtcEvent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtcEvent.ResumeLayout(False)
        Me.xtpDeclareEvent.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dtpReInvAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpReInvAccDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAccDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCompanyID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCashEPF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbEventID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcWTHTaxUnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcReinvestUnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcWTHTaxAmt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcWTHTax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcGDistPerUnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEntitlementDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEntitlementDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDistType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcTotUnits.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcReInvestAmt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcForTaxation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcLocTaxation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcNetDist.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.chkReinvest.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpReInvestDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpReInvestDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcNonTaxInc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcNonAllowExp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcTaxIncome.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpPayDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpPayDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDistNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNewEvent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcTaxRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcDistPerUnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcNewUnitPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcNAVBeforeDist.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcTotDist.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcDivEqualization.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpExDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpExDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtpGenEvent.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.grpIncDistList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpIncDistList.ResumeLayout(False)
        CType(Me.gcGenIncDist, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvGenIncDist, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RPGenIncDistProgress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.ListMessage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.chkAll.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpGenExDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpGenExDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtpManualEvent.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.gcIncDistManual, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvIncDistManual, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccCmbFundCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDistMethod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        Me.PanelManualID.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.cmbManualStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpManualExDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpManualExDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MemoStockName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbManualEventID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtpDailyDistEvent.ResumeLayout(False)
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        CType(Me.gcDailyIncDist, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvDailyIncDist, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        Me.PanelDailyIncDist.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.grpDailyIncDistDetails.ResumeLayout(False)
        Me.grpDailyIncDistDetails.PerformLayout()
        CType(Me.chkDailyMonthly.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDailySelectAll.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDailyReinvestDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDailyReinvestDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDailyExDateTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDailyExDateTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDailyStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDailyExDateFrom.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDailyExDateFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MemoDailyStockName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxValidationEvent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxValidationManual, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxValidationDaily, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
