Partial Class UCRPIRSDealEntry
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UCRPIRSDealEntry))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.dtpCLCD.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpCLCD.Size = New System.Drawing.Size(141, 20)
        Me.dtpCLCD.TabIndex = 43
        Me.LblCValCode.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LblCValCode.Appearance.Options.UseForeColor = True
        Me.LblCValCode.Location = New System.Drawing.Point(495, 128)
        Me.LblCValCode.Name = "LblCValCode"
        Me.LblCValCode.Size = New System.Drawing.Size(59, 13)
        Me.LblCValCode.TabIndex = 109
        Me.LblCValCode.Text = "LblCValCode"
        Me.calcCRate.EnterMoveNextControl = True
        Me.calcCRate.Location = New System.Drawing.Point(135, 152)
        Me.calcCRate.Name = "calcCRate"
        Me.calcCRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcCRate.Properties.Appearance.Options.UseBackColor = True
        Me.calcCRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.calcCRate.Properties.DisplayFormat.FormatString = "#,##0.0000%;(#,##0.0000)%;0.0000%"
        Me.calcCRate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcCRate.Properties.Mask.EditMask = "p6"
        Me.calcCRate.Size = New System.Drawing.Size(141, 20)
        Me.calcCRate.TabIndex = 29
        Me.cmbCTranType.EditValue = ""
        Me.cmbCTranType.Location = New System.Drawing.Point(135, 30)
        Me.cmbCTranType.Name = "cmbCTranType"
        Me.cmbCTranType.Properties.Appearance.BackColor = System.Drawing.Color.LightGreen
        Me.cmbCTranType.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.cmbCTranType.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCTranType.Properties.Appearance.Options.UseForeColor = True
        Me.cmbCTranType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cmbCTranType.Size = New System.Drawing.Size(88, 20)
        ToolTipTitleItem1.Text = "Transaction Mode"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Please Choose Transaction Mode" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "OPEN or CLOSE or EDIT"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem2)
        Me.cmbCTranType.SuperTip = SuperToolTip1
        Me.cmbCTranType.TabIndex = 18
        Me.calcCSwapRate.EnterMoveNextControl = True
        Me.calcCSwapRate.Location = New System.Drawing.Point(304, 151)
        Me.calcCSwapRate.Name = "calcCSwapRate"
        Me.calcCSwapRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcCSwapRate.Properties.Appearance.Options.UseBackColor = True
        Me.calcCSwapRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.calcCSwapRate.Properties.DisplayFormat.FormatString = "#,##0.0000%;(#,##0.0000)%;0.0000%"
        Me.calcCSwapRate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcCSwapRate.Properties.Mask.EditMask = "p6"
        Me.calcCSwapRate.Size = New System.Drawing.Size(141, 20)
        Me.calcCSwapRate.TabIndex = 30
        Me.cmbCFixFloat.Location = New System.Drawing.Point(135, 54)
        Me.cmbCFixFloat.Name = "cmbCFixFloat"
        Me.cmbCFixFloat.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCFixFloat.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCFixFloat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cmbCFixFloat.Size = New System.Drawing.Size(141, 20)
        Me.cmbCFixFloat.TabIndex = 20
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpCIRS.SetValidationRule(Me.cmbCFixFloat, ConditionValidationRule1)
        Me.cmbCFloatIndex.Location = New System.Drawing.Point(135, 78)
        Me.cmbCFloatIndex.Name = "cmbCFloatIndex"
        Me.cmbCFloatIndex.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCFloatIndex.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCFloatIndex.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton, New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Search)})
        Me.cmbCFloatIndex.Properties.DropDownRows = 8
        Me.cmbCFloatIndex.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbCFloatIndex.Properties.HotTrackItems = False
        Me.cmbCFloatIndex.Properties.NullText = ""
        Me.cmbCFloatIndex.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.cmbCFloatIndex.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbCFloatIndex.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCFloatIndex.Size = New System.Drawing.Size(141, 20)
        Me.cmbCFloatIndex.TabIndex = 22
        Me.lblCLCD.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblCLCD.Appearance.Options.UseForeColor = True
        Me.lblCLCD.Location = New System.Drawing.Point(834, 105)
        Me.lblCLCD.Name = "lblCLCD"
        Me.lblCLCD.Size = New System.Drawing.Size(36, 13)
        Me.lblCLCD.TabIndex = 128
        Me.lblCLCD.Text = "lblCLCD"
        Me.cmbCSwapFloatIndex.Location = New System.Drawing.Point(304, 78)
        Me.cmbCSwapFloatIndex.Name = "cmbCSwapFloatIndex"
        Me.cmbCSwapFloatIndex.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCSwapFloatIndex.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCSwapFloatIndex.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton, New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Search)})
        Me.cmbCSwapFloatIndex.Properties.DropDownRows = 8
        Me.cmbCSwapFloatIndex.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbCSwapFloatIndex.Properties.HotTrackItems = False
        Me.cmbCSwapFloatIndex.Properties.NullText = ""
        Me.cmbCSwapFloatIndex.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.cmbCSwapFloatIndex.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbCSwapFloatIndex.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCSwapFloatIndex.Size = New System.Drawing.Size(141, 20)
        Me.cmbCSwapFloatIndex.TabIndex = 23
        Me.lblCRate.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblCRate.Appearance.Options.UseForeColor = True
        Me.lblCRate.Location = New System.Drawing.Point(17, 154)
        Me.lblCRate.Name = "lblCRate"
        Me.lblCRate.Size = New System.Drawing.Size(40, 13)
        Me.lblCRate.TabIndex = 129
        Me.lblCRate.Text = "lblCRate"
        Me.cmbCCurr.Location = New System.Drawing.Point(135, 127)
        Me.cmbCCurr.Name = "cmbCCurr"
        Me.cmbCCurr.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCCurr.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCCurr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton})
        Me.cmbCCurr.Properties.DropDownRows = 8
        Me.cmbCCurr.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbCCurr.Properties.HotTrackItems = False
        Me.cmbCCurr.Properties.NullText = ""
        Me.cmbCCurr.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.cmbCCurr.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbCCurr.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCCurr.Size = New System.Drawing.Size(141, 20)
        Me.cmbCCurr.TabIndex = 25
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpCIRS.SetValidationRule(Me.cmbCCurr, ConditionValidationRule2)
        Me.lblCMaturityDate.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblCMaturityDate.Appearance.Options.UseForeColor = True
        Me.lblCMaturityDate.Location = New System.Drawing.Point(834, 81)
        Me.lblCMaturityDate.Name = "lblCMaturityDate"
        Me.lblCMaturityDate.Size = New System.Drawing.Size(80, 13)
        Me.lblCMaturityDate.TabIndex = 126
        Me.lblCMaturityDate.Text = "lblCMaturityDate"
        Me.cmbCCounterParty.Location = New System.Drawing.Point(610, 31)
        Me.cmbCCounterParty.Name = "cmbCCounterParty"
        Me.cmbCCounterParty.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCCounterParty.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCCounterParty.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton})
        Me.cmbCCounterParty.Properties.DropDownRows = 8
        Me.cmbCCounterParty.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbCCounterParty.Properties.HotTrackItems = False
        Me.cmbCCounterParty.Properties.NullText = ""
        Me.cmbCCounterParty.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.cmbCCounterParty.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbCCounterParty.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCCounterParty.Size = New System.Drawing.Size(141, 20)
        Me.cmbCCounterParty.TabIndex = 33
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpCIRS.SetValidationRule(Me.cmbCCounterParty, ConditionValidationRule3)
        Me.lblCDealDate.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblCDealDate.Appearance.Options.UseForeColor = True
        Me.lblCDealDate.Location = New System.Drawing.Point(834, 11)
        Me.lblCDealDate.Name = "lblCDealDate"
        Me.lblCDealDate.Size = New System.Drawing.Size(61, 13)
        Me.lblCDealDate.TabIndex = 127
        Me.lblCDealDate.Text = "lblCDealDate"
        Me.txtCFixTenor.EditValue = ""
        Me.txtCFixTenor.Location = New System.Drawing.Point(610, 54)
        Me.txtCFixTenor.Name = "txtCFixTenor"
        Me.txtCFixTenor.Properties.AllowFocused = False
        Me.txtCFixTenor.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtCFixTenor.Properties.Appearance.Options.UseBackColor = True
        Me.txtCFixTenor.Properties.Mask.EditMask = "n0"
        Me.txtCFixTenor.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtCFixTenor.Size = New System.Drawing.Size(141, 20)
        Me.txtCFixTenor.TabIndex = 34
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule4.ErrorText = "This value is not valid"
        ConditionValidationRule4.Value1 = CType(0, Short)
        Me.dvpCIRS.SetValidationRule(Me.txtCFixTenor, ConditionValidationRule4)
        Me.lblCAccDate.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblCAccDate.Appearance.Options.UseForeColor = True
        Me.lblCAccDate.Location = New System.Drawing.Point(834, 34)
        Me.lblCAccDate.Name = "lblCAccDate"
        Me.lblCAccDate.Size = New System.Drawing.Size(57, 13)
        Me.lblCAccDate.TabIndex = 125
        Me.lblCAccDate.Text = "lblCAccDate"
        Me.txtCStockCode.Enabled = False
        Me.txtCStockCode.Location = New System.Drawing.Point(610, 102)
        Me.txtCStockCode.Name = "txtCStockCode"
        Me.txtCStockCode.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtCStockCode.Properties.MaxLength = 50
        Me.txtCStockCode.Size = New System.Drawing.Size(193, 20)
        Me.txtCStockCode.TabIndex = 36
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpCIRS.SetValidationRule(Me.txtCStockCode, ConditionValidationRule5)
        Me.txtCValCode.Location = New System.Drawing.Point(610, 125)
        Me.txtCValCode.Name = "txtCValCode"
        Me.txtCValCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtCValCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtCValCode.Properties.MaxLength = 50
        Me.txtCValCode.Size = New System.Drawing.Size(193, 20)
        Me.txtCValCode.TabIndex = 37
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpCIRS.SetValidationRule(Me.txtCValCode, ConditionValidationRule6)
        Me.PrintingSystem1.Links.AddRange(New Object() {Me.LinkPrintApproval})
        Me.LinkPrintApproval.Component = Me.gcIRS
        Me.LinkPrintApproval.PrintingSystemBase = Me.PrintingSystem1
        Me.PanelButtonBack.Controls.Add(Me.PanelCCIRS)
        Me.PanelButtonBack.Controls.Add(Me.btnRefresh)
        Me.PanelButtonBack.Controls.Add(Me.btnCashFlow)
        Me.PanelButtonBack.Controls.Add(Me.btnListHolding)
        Me.PanelButtonBack.Controls.Add(Me.btnListTrn)
        Me.PanelButtonBack.Controls.Add(Me.btnReverse)
        Me.PanelButtonBack.Controls.Add(Me.btnSave)
        Me.PanelButtonBack.Controls.Add(Me.btnClear)
        Me.PanelButtonBack.Controls.Add(Me.btnPrint)
        Me.PanelButtonBack.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelButtonBack.Location = New System.Drawing.Point(0, 0)
        Me.PanelButtonBack.Name = "PanelButtonBack"
        Me.PanelButtonBack.Size = New System.Drawing.Size(1158, 65)
        Me.PanelButtonBack.TabIndex = 23
        Me.PanelCCIRS.Controls.Add(Me.PanelVIRS)
        Me.PanelCCIRS.Controls.Add(Me.PictureEdit1)
        Me.PanelCCIRS.Controls.Add(Me.lblCInformation)
        Me.PanelCCIRS.Controls.Add(Me.lblCID)
        Me.PanelCCIRS.Controls.Add(Me.lblCStockApproval)
        Me.PanelCCIRS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelCCIRS.Location = New System.Drawing.Point(2, 2)
        Me.PanelCCIRS.Name = "PanelCCIRS"
        Me.PanelCCIRS.Size = New System.Drawing.Size(524, 61)
        Me.PanelCCIRS.TabIndex = 163
        Me.PictureEdit1.EditValue = CType(resources.GetObject("PictureEdit1.EditValue"), Object)
        Me.PictureEdit1.Location = New System.Drawing.Point(19, 5)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Size = New System.Drawing.Size(85, 52)
        Me.PictureEdit1.TabIndex = 180
        Me.lblCInformation.Appearance.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblCInformation.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblCInformation.Appearance.Options.UseFont = True
        Me.lblCInformation.Appearance.Options.UseForeColor = True
        Me.lblCInformation.Location = New System.Drawing.Point(138, 6)
        Me.lblCInformation.Name = "lblCInformation"
        Me.lblCInformation.Size = New System.Drawing.Size(88, 13)
        Me.lblCInformation.TabIndex = 179
        Me.lblCInformation.Text = "lblCInformation"
        Me.lblCID.Appearance.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblCID.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblCID.Appearance.Options.UseFont = True
        Me.lblCID.Appearance.Options.UseForeColor = True
        Me.lblCID.Location = New System.Drawing.Point(138, 24)
        Me.lblCID.Name = "lblCID"
        Me.lblCID.Size = New System.Drawing.Size(33, 13)
        Me.lblCID.TabIndex = 178
        Me.lblCID.Text = "lblCID"
        Me.lblCStockApproval.Appearance.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblCStockApproval.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblCStockApproval.Appearance.Options.UseFont = True
        Me.lblCStockApproval.Appearance.Options.UseForeColor = True
        Me.lblCStockApproval.Location = New System.Drawing.Point(138, 43)
        Me.lblCStockApproval.Name = "lblCStockApproval"
        Me.lblCStockApproval.Size = New System.Drawing.Size(103, 13)
        Me.lblCStockApproval.TabIndex = 177
        Me.lblCStockApproval.Text = "lblCStockApproval"
        Me.btnRefresh.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnRefresh.ImageOptions.Image = My.Resources.Resources.Fendaren_Refresh_S
        Me.btnRefresh.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnRefresh.Location = New System.Drawing.Point(526, 2)
        Me.btnRefresh.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(49, 61)
        Me.btnRefresh.TabIndex = 178
        Me.btnCashFlow.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnCashFlow.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnCashFlow.ImageOptions.Image = My.Resources.Resources.CashRepoUpliftment
        Me.btnCashFlow.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnCashFlow.Location = New System.Drawing.Point(575, 2)
        Me.btnCashFlow.Name = "btnCashFlow"
        Me.btnCashFlow.Size = New System.Drawing.Size(83, 61)
        Me.btnCashFlow.TabIndex = 164
        Me.btnCashFlow.Text = "btnCashFlow"
        Me.spcIRS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spcIRS.Horizontal = False
        Me.spcIRS.Location = New System.Drawing.Point(0, 0)
        Me.spcIRS.Name = "spcIRS"
        '
        'spcIRS.Panel1
        '
        Me.spcIRS.Panel1.Controls.Add(Me.xtcIRS)
        Me.spcIRS.Panel1.Text = "Panel1"
        '
        'spcIRS.Panel2
        '
        Me.spcIRS.Panel2.Controls.Add(Me.GcIRSTransaction)
        Me.spcIRS.Panel2.Controls.Add(Me.PanelButtonBack)
        Me.spcIRS.Panel2.Text = "Panel2"
        Me.spcIRS.Size = New System.Drawing.Size(1158, 597)
        Me.spcIRS.SplitterPosition = 282
        Me.spcIRS.TabIndex = 92
        Me.spcIRS.Text = "spcIRS"
        '
        'UCRPIRSDealEntry
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.spcIRS)
        Me.Name = "UCRPIRSDealEntry"
        Me.Size = New System.Drawing.Size(1158, 597)
        CType(Me.CalcBuyUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcSellUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcIRS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcIRSOpenView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccCmbFundCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcExchg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcIRSCloseView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvCCIRS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcIRSTransaction, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GcIRSTransaction.ResumeLayout(False)
        CType(Me.PanelVIRS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelVIRS.ResumeLayout(False)
        Me.PanelVIRS.PerformLayout()
        CType(Me.PicIRS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xtcIRS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtcIRS.ResumeLayout(False)
        Me.xtpPlainVaIRS.ResumeLayout(False)
        CType(Me.PanelPlainVaIRS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelPlainVaIRS.ResumeLayout(False)
        CType(Me.grpVIRSDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpVIRSDetails.ResumeLayout(False)
        Me.xtsIRS.ResumeLayout(False)
        Me.xtsIRS.PerformLayout()
        CType(Me.dtpSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSettleDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcLCDFloatRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbExcelBasis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFrequency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpNNCD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpNNCD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtValCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mmRemarks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcFloatRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFixFloat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSettCurr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpNCD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpNCD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDealDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDealDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFloatIndex.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAccDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCounterParty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTranType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpValueDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFixTenor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpMaturityDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpLCD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpLCD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcFixedRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtpCCIRS.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.grpCCIRSDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCCIRSDetails.ResumeLayout(False)
        CType(Me.PanelCCIRSDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelCCIRSDetails.ResumeLayout(False)
        Me.xtcCCIRS.ResumeLayout(False)
        Me.xtcCCIRS.PerformLayout()
        CType(Me.dtpCSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpCSettleDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcCLCDRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcCLCDSwapRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpCNNCD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpCNNCD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkExchgPrincipal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCSwapCurr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCCurrencyPair.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCSettCurr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCSwapFixFloat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpCValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpCValueDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCFrequency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCExcelBasis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mmCRemarks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpCNCD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpCNCD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpCDealDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpCDealDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpCAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpCAccDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpCMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpCMaturityDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpCLCD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpCLCD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcCRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCTranType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcCSwapRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCFixFloat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCFloatIndex.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCSwapFloatIndex.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCCurr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCCounterParty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCFixTenor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCValCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpVIRS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelButtonBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelButtonBack.ResumeLayout(False)
        CType(Me.PanelCCIRS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelCCIRS.ResumeLayout(False)
        Me.PanelCCIRS.PerformLayout()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpCIRS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spcIRS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.spcIRS.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
