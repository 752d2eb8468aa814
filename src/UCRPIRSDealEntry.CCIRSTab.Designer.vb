Partial Class UCRPIRSDealEntry
    Inherits DevExpress.XtraEditors.XtraUserControl

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule8 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.cmbTranType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTranType.Size = New System.Drawing.Size(88, 20)
        ToolTipTitleItem1.Text = "Transaction Mode"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Please Choose Transaction Mode" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "OPEN or CLOSE or EDIT"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.cmbTranType.SuperTip = SuperToolTip1
        Me.cmbTranType.TabIndex = 2
        Me.LblFixedRate.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LblFixedRate.Appearance.Options.UseForeColor = True
        Me.LblFixedRate.Location = New System.Drawing.Point(701, 18)
        Me.LblFixedRate.Name = "LblFixedRate"
        Me.LblFixedRate.Size = New System.Drawing.Size(62, 13)
        Me.LblFixedRate.TabIndex = 15
        Me.LblFixedRate.Text = "LblFixedRate"
        Me.LblLCD.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LblLCD.Appearance.Options.UseForeColor = True
        Me.LblLCD.Location = New System.Drawing.Point(395, 111)
        Me.LblLCD.Name = "LblLCD"
        Me.LblLCD.Size = New System.Drawing.Size(32, 13)
        Me.LblLCD.TabIndex = 23
        Me.LblLCD.Text = "LblLCD"
        Me.dtpValueDate.EditValue = Nothing
        Me.dtpValueDate.Enabled = False
        Me.dtpValueDate.EnterMoveNextControl = True
        Me.dtpValueDate.Location = New System.Drawing.Point(813, 131)
        Me.dtpValueDate.Name = "dtpValueDate"
        Me.dtpValueDate.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dtpValueDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpValueDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpValueDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpValueDate.Size = New System.Drawing.Size(141, 20)
        Me.dtpValueDate.TabIndex = 23
        Me.dtpValueDate.Visible = False
        Me.txtFixTenor.EditValue = ""
        Me.txtFixTenor.Location = New System.Drawing.Point(146, 109)
        Me.txtFixTenor.Name = "txtFixTenor"
        Me.txtFixTenor.Properties.AllowFocused = False
        Me.txtFixTenor.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtFixTenor.Properties.Appearance.Options.UseBackColor = True
        Me.txtFixTenor.Properties.Mask.EditMask = "n0"
        Me.txtFixTenor.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtFixTenor.Size = New System.Drawing.Size(141, 20)
        Me.txtFixTenor.TabIndex = 6
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule1.ErrorText = "Fixing Tenor cannot equal to 0"
        ConditionValidationRule1.Value1 = 0
        Me.dvpVIRS.SetValidationRule(Me.txtFixTenor, ConditionValidationRule1)
        Me.LblCounterParty.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LblCounterParty.Appearance.Options.UseForeColor = True
        Me.LblCounterParty.Location = New System.Drawing.Point(21, 65)
        Me.LblCounterParty.Name = "LblCounterParty"
        Me.LblCounterParty.Size = New System.Drawing.Size(78, 13)
        Me.LblCounterParty.TabIndex = 17
        Me.LblCounterParty.Text = "LblCounterParty"
        Me.dtpMaturityDate.EditValue = Nothing
        Me.dtpMaturityDate.Location = New System.Drawing.Point(502, 84)
        Me.dtpMaturityDate.Name = "dtpMaturityDate"
        Me.dtpMaturityDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpMaturityDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpMaturityDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpMaturityDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpMaturityDate.Size = New System.Drawing.Size(141, 20)
        Me.dtpMaturityDate.TabIndex = 13
        Me.dtpLCD.EditValue = Nothing
        Me.dtpLCD.EnterMoveNextControl = True
        Me.dtpLCD.Location = New System.Drawing.Point(502, 108)
        Me.dtpLCD.Name = "dtpLCD"
        Me.dtpLCD.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpLCD.Properties.Appearance.Options.UseBackColor = True
        Me.dtpLCD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpLCD.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpLCD.Size = New System.Drawing.Size(141, 20)
        Me.dtpLCD.TabIndex = 14
        Me.LblValueDate.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LblValueDate.Appearance.Options.UseForeColor = True
        Me.LblValueDate.Location = New System.Drawing.Point(701, 136)
        Me.LblValueDate.Name = "LblValueDate"
        Me.LblValueDate.Size = New System.Drawing.Size(62, 13)
        Me.LblValueDate.TabIndex = 19
        Me.LblValueDate.Text = "LblValueDate"
        Me.LblValueDate.Visible = False
        Me.calcFixedRate.EnterMoveNextControl = True
        Me.calcFixedRate.Location = New System.Drawing.Point(813, 15)
        Me.calcFixedRate.Name = "calcFixedRate"
        Me.calcFixedRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcFixedRate.Properties.Appearance.Options.UseBackColor = True
        Me.calcFixedRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcFixedRate.Properties.DisplayFormat.FormatString = "#,##0.0000%;(#,##0.0000)%;0.0000%"
        Me.calcFixedRate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcFixedRate.Properties.Mask.EditMask = "p6"
        Me.calcFixedRate.Size = New System.Drawing.Size(141, 20)
        Me.calcFixedRate.TabIndex = 18
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.Greater
        ConditionValidationRule2.ErrorText = "Fixed Rate must be greater than 0"
        ConditionValidationRule2.Value1 = 0
        Me.dvpVIRS.SetValidationRule(Me.calcFixedRate, ConditionValidationRule2)
        Me.LblSettCurrency.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LblSettCurrency.Appearance.Options.UseForeColor = True
        Me.LblSettCurrency.Location = New System.Drawing.Point(21, 136)
        Me.LblSettCurrency.Name = "LblSettCurrency"
        Me.LblSettCurrency.Size = New System.Drawing.Size(77, 13)
        Me.LblSettCurrency.TabIndex = 60
        Me.LblSettCurrency.Text = "LblSettCurrency"
        Me.xtpCCIRS.Controls.Add(Me.PanelControl4)
        Me.xtpCCIRS.Name = "xtpCCIRS"
        Me.xtpCCIRS.Size = New System.Drawing.Size(1152, 254)
        Me.xtpCCIRS.Text = "xtpCCIRS"
        Me.PanelControl4.Controls.Add(Me.grpCCIRSDetails)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl4.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(1152, 254)
        Me.PanelControl4.TabIndex = 155
        Me.grpCCIRSDetails.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.grpCCIRSDetails.Appearance.Options.UseBackColor = True
        Me.grpCCIRSDetails.Controls.Add(Me.PanelCCIRSDetails)
        Me.grpCCIRSDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpCCIRSDetails.Location = New System.Drawing.Point(2, 2)
        Me.grpCCIRSDetails.LookAndFeel.SkinName = "Office 2010 Black"
        Me.grpCCIRSDetails.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grpCCIRSDetails.Name = "grpCCIRSDetails"
        Me.grpCCIRSDetails.Size = New System.Drawing.Size(1148, 250)
        Me.grpCCIRSDetails.TabIndex = 17
        Me.grpCCIRSDetails.Text = "grpCCIRSDetails"
        Me.PanelCCIRSDetails.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelCCIRSDetails.Appearance.Options.UseBackColor = True
        Me.PanelCCIRSDetails.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelCCIRSDetails.Controls.Add(Me.xtcCCIRS)
        Me.PanelCCIRSDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelCCIRSDetails.Location = New System.Drawing.Point(2, 21)
        Me.PanelCCIRSDetails.Name = "PanelCCIRSDetails"
        Me.PanelCCIRSDetails.Size = New System.Drawing.Size(1144, 227)
        Me.PanelCCIRSDetails.TabIndex = 127
        Me.xtcCCIRS.Controls.Add(Me.dtpCSettleDate)
        Me.xtcCCIRS.Controls.Add(Me.lblCSettleDate)
        Me.xtcCCIRS.Controls.Add(Me.calcCLCDRate)
        Me.xtcCCIRS.Controls.Add(Me.CalcCLCDSwapRate)
        Me.xtcCCIRS.Controls.Add(Me.lblCLCDRate)
        Me.xtcCCIRS.Controls.Add(Me.lblCNNCD)
        Me.xtcCCIRS.Controls.Add(Me.dtpCNNCD)
        Me.xtcCCIRS.Controls.Add(Me.lblCNCD)
        Me.xtcCCIRS.Controls.Add(Me.chkExchgPrincipal)
        Me.xtcCCIRS.Controls.Add(Me.txtCSwapCurr)
        Me.xtcCCIRS.Controls.Add(Me.lblPartyB)
        Me.xtcCCIRS.Controls.Add(Me.lblPartyA)
        Me.xtcCCIRS.Controls.Add(Me.lblCurrencyPair)
        Me.xtcCCIRS.Controls.Add(Me.cmbCCurrencyPair)
        Me.xtcCCIRS.Controls.Add(Me.cmbCSettCurr)
        Me.xtcCCIRS.Controls.Add(Me.lblCCurrencyCode)
        Me.xtcCCIRS.Controls.Add(Me.cmbCSwapFixFloat)
        Me.xtcCCIRS.Controls.Add(Me.dtpCValueDate)
        Me.xtcCCIRS.Controls.Add(Me.LblCValueDate)
        Me.xtcCCIRS.Controls.Add(Me.lblCFrequency)
        Me.xtcCCIRS.Controls.Add(Me.txtCFrequency)
        Me.xtcCCIRS.Controls.Add(Me.lblCExcelBasis)
        Me.xtcCCIRS.Controls.Add(Me.cmbCExcelBasis)
        Me.xtcCCIRS.Controls.Add(Me.LblCTranType)
        Me.xtcCCIRS.Controls.Add(Me.lblCRemarks)
        Me.xtcCCIRS.Controls.Add(Me.LblCFixTenor)
        Me.xtcCCIRS.Controls.Add(Me.mmCRemarks)
        Me.xtcCCIRS.Controls.Add(Me.LblCFloatIndex)
        Me.xtcCCIRS.Controls.Add(Me.dtpCNCD)
        Me.xtcCCIRS.Controls.Add(Me.LblCCounterParty)
        Me.xtcCCIRS.Controls.Add(Me.dtpCDealDate)
        Me.xtcCCIRS.Controls.Add(Me.LblCSettCurrency)
        Me.xtcCCIRS.Controls.Add(Me.dtpCAccDate)
        Me.xtcCCIRS.Controls.Add(Me.LblCFixFloat)
        Me.xtcCCIRS.Controls.Add(Me.dtpCMaturityDate)
        Me.xtcCCIRS.Controls.Add(Me.LblCStockCode)
        Me.xtcCCIRS.Controls.Add(Me.dtpCLCD)
        Me.xtcCCIRS.Controls.Add(Me.LblCValCode)
        Me.xtcCCIRS.Controls.Add(Me.calcCRate)
        Me.xtcCCIRS.Controls.Add(Me.cmbCTranType)
        Me.xtcCCIRS.Controls.Add(Me.calcCSwapRate)
        Me.xtcCCIRS.Controls.Add(Me.cmbCFixFloat)
        Me.xtcCCIRS.Controls.Add(Me.cmbCFloatIndex)
        Me.xtcCCIRS.Controls.Add(Me.lblCLCD)
        Me.xtcCCIRS.Controls.Add(Me.cmbCSwapFloatIndex)
        Me.xtcCCIRS.Controls.Add(Me.lblCRate)
        Me.xtcCCIRS.Controls.Add(Me.cmbCCurr)
        Me.xtcCCIRS.Controls.Add(Me.lblCMaturityDate)
        Me.xtcCCIRS.Controls.Add(Me.cmbCCounterParty)
        Me.xtcCCIRS.Controls.Add(Me.lblCDealDate)
        Me.xtcCCIRS.Controls.Add(Me.txtCFixTenor)
        Me.xtcCCIRS.Controls.Add(Me.lblCAccDate)
        Me.xtcCCIRS.Controls.Add(Me.txtCStockCode)
        Me.xtcCCIRS.Controls.Add(Me.txtCValCode)
        Me.xtcCCIRS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.xtcCCIRS.Location = New System.Drawing.Point(0, 0)
        Me.xtcCCIRS.Name = "xtcCCIRS"
        Me.xtcCCIRS.Size = New System.Drawing.Size(1144, 227)
        Me.xtcCCIRS.TabIndex = 1
        Me.dtpCSettleDate.EditValue = Nothing
        Me.dtpCSettleDate.Location = New System.Drawing.Point(940, 55)
        Me.dtpCSettleDate.Name = "dtpCSettleDate"
        Me.dtpCSettleDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpCSettleDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpCSettleDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpCSettleDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpCSettleDate.Size = New System.Drawing.Size(141, 20)
        Me.dtpCSettleDate.TabIndex = 41
        Me.lblCSettleDate.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblCSettleDate.Appearance.Options.UseForeColor = True
        Me.lblCSettleDate.Location = New System.Drawing.Point(834, 58)
        Me.lblCSettleDate.Name = "lblCSettleDate"
        Me.lblCSettleDate.Size = New System.Drawing.Size(68, 13)
        Me.lblCSettleDate.TabIndex = 169
        Me.lblCSettleDate.Text = "lblCSettleDate"
        Me.calcCLCDRate.Enabled = False
        Me.calcCLCDRate.EnterMoveNextControl = True
        Me.calcCLCDRate.Location = New System.Drawing.Point(135, 175)
        Me.calcCLCDRate.Name = "calcCLCDRate"
        Me.calcCLCDRate.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.calcCLCDRate.Properties.Appearance.Options.UseBackColor = True
        Me.calcCLCDRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcCLCDRate.Properties.DisplayFormat.FormatString = "#,##0.0000%;(#,##0.0000)%;0.0000%"
        Me.calcCLCDRate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcCLCDRate.Properties.Mask.EditMask = "p6"
        Me.calcCLCDRate.Size = New System.Drawing.Size(141, 20)
        Me.calcCLCDRate.TabIndex = 165
        Me.CalcCLCDSwapRate.Enabled = False
        Me.CalcCLCDSwapRate.EnterMoveNextControl = True
        Me.CalcCLCDSwapRate.Location = New System.Drawing.Point(304, 174)
        Me.CalcCLCDSwapRate.Name = "CalcCLCDSwapRate"
        Me.CalcCLCDSwapRate.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CalcCLCDSwapRate.Properties.Appearance.Options.UseBackColor = True
        Me.CalcCLCDSwapRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcCLCDSwapRate.Properties.DisplayFormat.FormatString = "#,##0.0000%;(#,##0.0000)%;0.0000%"
        Me.CalcCLCDSwapRate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcCLCDSwapRate.Properties.Mask.EditMask = "p6"
        Me.CalcCLCDSwapRate.Size = New System.Drawing.Size(141, 20)
        Me.CalcCLCDSwapRate.TabIndex = 166
        Me.lblCLCDRate.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblCLCDRate.Appearance.Options.UseForeColor = True
        Me.lblCLCDRate.Location = New System.Drawing.Point(17, 177)
        Me.lblCLCDRate.Name = "lblCLCDRate"
        Me.lblCLCDRate.Size = New System.Drawing.Size(59, 13)
        Me.lblCLCDRate.TabIndex = 167
        Me.lblCLCDRate.Text = "lblCLCDRate"
        Me.lblCNNCD.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblCNNCD.Appearance.Options.UseForeColor = True
        Me.lblCNNCD.Location = New System.Drawing.Point(834, 151)
        Me.lblCNNCD.Name = "lblCNNCD"
        Me.lblCNNCD.Size = New System.Drawing.Size(45, 13)
        Me.lblCNNCD.TabIndex = 164
        Me.lblCNNCD.Text = "lblCNNCD"
        Me.dtpCNNCD.EditValue = Nothing
        Me.dtpCNNCD.EnterMoveNextControl = True
        Me.dtpCNNCD.Location = New System.Drawing.Point(940, 148)
        Me.dtpCNNCD.Name = "dtpCNNCD"
        Me.dtpCNNCD.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpCNNCD.Properties.Appearance.Options.UseBackColor = True
        Me.dtpCNNCD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpCNNCD.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpCNNCD.Size = New System.Drawing.Size(141, 20)
        Me.dtpCNNCD.TabIndex = 45
        Me.lblCNCD.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblCNCD.Appearance.Options.UseForeColor = True
        Me.lblCNCD.Location = New System.Drawing.Point(834, 128)
        Me.lblCNCD.Name = "lblCNCD"
        Me.lblCNCD.Size = New System.Drawing.Size(38, 13)
        Me.lblCNCD.TabIndex = 162
        Me.lblCNCD.Text = "lblCNCD"
        Me.chkExchgPrincipal.Location = New System.Drawing.Point(302, 31)
        Me.chkExchgPrincipal.Name = "chkExchgPrincipal"
        Me.chkExchgPrincipal.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.chkExchgPrincipal.Properties.Appearance.Options.UseForeColor = True
        Me.chkExchgPrincipal.Properties.Caption = "chkExchgPrincipal"
        Me.chkExchgPrincipal.Size = New System.Drawing.Size(141, 19)
        Me.chkExchgPrincipal.TabIndex = 19
        Me.txtCSwapCurr.EditValue = ""
        Me.txtCSwapCurr.Enabled = False
        Me.txtCSwapCurr.Location = New System.Drawing.Point(304, 127)
        Me.txtCSwapCurr.Name = "txtCSwapCurr"
        Me.txtCSwapCurr.Properties.AllowFocused = False
        Me.txtCSwapCurr.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCSwapCurr.Properties.Appearance.Options.UseBackColor = True
        Me.txtCSwapCurr.Properties.Mask.EditMask = "n0"
        Me.txtCSwapCurr.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtCSwapCurr.Size = New System.Drawing.Size(141, 20)
        Me.txtCSwapCurr.TabIndex = 26
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpCIRS.SetValidationRule(Me.txtCSwapCurr, ConditionValidationRule3)
        Me.lblPartyB.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblPartyB.Appearance.Options.UseForeColor = True
        Me.lblPartyB.Location = New System.Drawing.Point(342, 11)
        Me.lblPartyB.Name = "lblPartyB"
        Me.lblPartyB.Size = New System.Drawing.Size(42, 13)
        Me.lblPartyB.TabIndex = 159
        Me.lblPartyB.Text = "lblPartyB"
        Me.lblPartyA.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblPartyA.Appearance.Options.UseForeColor = True
        Me.lblPartyA.Location = New System.Drawing.Point(163, 11)
        Me.lblPartyA.Name = "lblPartyA"
        Me.lblPartyA.Size = New System.Drawing.Size(43, 13)
        Me.lblPartyA.TabIndex = 158
        Me.lblPartyA.Text = "lblPartyA"
        Me.lblCurrencyPair.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblCurrencyPair.Appearance.Options.UseForeColor = True
        Me.lblCurrencyPair.Location = New System.Drawing.Point(17, 105)
        Me.lblCurrencyPair.Name = "lblCurrencyPair"
        Me.lblCurrencyPair.Size = New System.Drawing.Size(72, 13)
        Me.lblCurrencyPair.TabIndex = 157
        Me.lblCurrencyPair.Text = "lblCurrencyPair"
        Me.cmbCCurrencyPair.Location = New System.Drawing.Point(135, 102)
        Me.cmbCCurrencyPair.Name = "cmbCCurrencyPair"
        Me.cmbCCurrencyPair.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCCurrencyPair.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCCurrencyPair.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbCCurrencyPair.Properties.DropDownRows = 8
        Me.cmbCCurrencyPair.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbCCurrencyPair.Properties.HotTrackItems = False
        Me.cmbCCurrencyPair.Properties.NullText = ""
        Me.cmbCCurrencyPair.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbCCurrencyPair.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbCCurrencyPair.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCCurrencyPair.Size = New System.Drawing.Size(141, 20)
        Me.cmbCCurrencyPair.TabIndex = 24
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpCIRS.SetValidationRule(Me.cmbCCurrencyPair, ConditionValidationRule4)
        Me.cmbCSettCurr.Enabled = False
        Me.cmbCSettCurr.Location = New System.Drawing.Point(135, 197)
        Me.cmbCSettCurr.Name = "cmbCSettCurr"
        Me.cmbCSettCurr.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmbCSettCurr.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCSettCurr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbCSettCurr.Properties.DropDownRows = 8
        Me.cmbCSettCurr.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbCSettCurr.Properties.HotTrackItems = False
        Me.cmbCSettCurr.Properties.NullText = ""
        Me.cmbCSettCurr.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbCSettCurr.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbCSettCurr.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCSettCurr.Size = New System.Drawing.Size(141, 20)
        Me.cmbCSettCurr.TabIndex = 31
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpCIRS.SetValidationRule(Me.cmbCSettCurr, ConditionValidationRule5)
        Me.lblCCurrencyCode.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblCCurrencyCode.Appearance.Options.UseForeColor = True
        Me.lblCCurrencyCode.Location = New System.Drawing.Point(17, 131)
        Me.lblCCurrencyCode.Name = "lblCCurrencyCode"
        Me.lblCCurrencyCode.Size = New System.Drawing.Size(86, 13)
        Me.lblCCurrencyCode.TabIndex = 148
        Me.lblCCurrencyCode.Text = "lblCCurrencyCode"
        Me.cmbCSwapFixFloat.Location = New System.Drawing.Point(304, 54)
        Me.cmbCSwapFixFloat.Name = "cmbCSwapFixFloat"
        Me.cmbCSwapFixFloat.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCSwapFixFloat.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCSwapFixFloat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCSwapFixFloat.Size = New System.Drawing.Size(141, 20)
        Me.cmbCSwapFixFloat.TabIndex = 21
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpCIRS.SetValidationRule(Me.cmbCSwapFixFloat, ConditionValidationRule6)
        Me.dtpCValueDate.EditValue = Nothing
        Me.dtpCValueDate.Enabled = False
        Me.dtpCValueDate.EnterMoveNextControl = True
        Me.dtpCValueDate.Location = New System.Drawing.Point(940, 170)
        Me.dtpCValueDate.Name = "dtpCValueDate"
        Me.dtpCValueDate.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dtpCValueDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpCValueDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpCValueDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpCValueDate.Size = New System.Drawing.Size(141, 20)
        Me.dtpCValueDate.TabIndex = 46
        Me.dtpCValueDate.Visible = False
        Me.LblCValueDate.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LblCValueDate.Appearance.Options.UseForeColor = True
        Me.LblCValueDate.Location = New System.Drawing.Point(834, 173)
        Me.LblCValueDate.Name = "LblCValueDate"
        Me.LblCValueDate.Size = New System.Drawing.Size(69, 13)
        Me.LblCValueDate.TabIndex = 146
        Me.LblCValueDate.Text = "LblCValueDate"
        Me.LblCValueDate.Visible = False
        Me.lblCFrequency.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblCFrequency.Appearance.Options.UseForeColor = True
        Me.lblCFrequency.Location = New System.Drawing.Point(495, 81)
        Me.lblCFrequency.Name = "lblCFrequency"
        Me.lblCFrequency.Size = New System.Drawing.Size(68, 13)
        Me.lblCFrequency.TabIndex = 144
        Me.lblCFrequency.Text = "lblCFrequency"
        Me.txtCFrequency.EditValue = ""
        Me.txtCFrequency.Enabled = False
        Me.txtCFrequency.Location = New System.Drawing.Point(610, 78)
        Me.txtCFrequency.Name = "txtCFrequency"
        Me.txtCFrequency.Properties.AllowFocused = False
        Me.txtCFrequency.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCFrequency.Properties.Appearance.Options.UseBackColor = True
        Me.txtCFrequency.Properties.Mask.EditMask = "n0"
        Me.txtCFrequency.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtCFrequency.Size = New System.Drawing.Size(141, 20)
        Me.txtCFrequency.TabIndex = 35
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule7.ErrorText = "This value is not valid"
        ConditionValidationRule7.Value1 = CType(0, Short)
        Me.dvpCIRS.SetValidationRule(Me.txtCFrequency, ConditionValidationRule7)
        Me.lblCExcelBasis.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblCExcelBasis.Appearance.Options.UseForeColor = True
        Me.lblCExcelBasis.Location = New System.Drawing.Point(495, 11)
        Me.lblCExcelBasis.Name = "lblCExcelBasis"
        Me.lblCExcelBasis.Size = New System.Drawing.Size(66, 13)
        Me.lblCExcelBasis.TabIndex = 143
        Me.lblCExcelBasis.Text = "lblCExcelBasis"
        Me.cmbCExcelBasis.Location = New System.Drawing.Point(610, 8)
        Me.cmbCExcelBasis.Name = "cmbCExcelBasis"
        Me.cmbCExcelBasis.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCExcelBasis.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCExcelBasis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCExcelBasis.Properties.Items.AddRange(New Object() {"0 - 30 / 360 US (NASD)", "1 - Actual / Actual", "2 - Actual / 360", "3 - Actual / 365", "4 - 30 / 360 Euro"})
        Me.cmbCExcelBasis.Size = New System.Drawing.Size(141, 20)
        Me.cmbCExcelBasis.TabIndex = 32
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        Me.dvpCIRS.SetValidationRule(Me.cmbCExcelBasis, ConditionValidationRule8)
        Me.LblCTranType.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LblCTranType.Appearance.Options.UseForeColor = True
        Me.LblCTranType.Location = New System.Drawing.Point(17, 33)
        Me.LblCTranType.Name = "LblCTranType"
        Me.LblCTranType.Size = New System.Drawing.Size(66, 13)
        Me.LblCTranType.TabIndex = 105
        Me.LblCTranType.Text = "LblCTranType"
        Me.lblCRemarks.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblCRemarks.Appearance.Options.UseForeColor = True
        Me.lblCRemarks.Location = New System.Drawing.Point(495, 155)
        Me.lblCRemarks.Name = "lblCRemarks"
        Me.lblCRemarks.Size = New System.Drawing.Size(58, 13)
        Me.lblCRemarks.TabIndex = 140
        Me.lblCRemarks.Text = "lblCRemarks"
        Me.LblCFixTenor.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LblCFixTenor.Appearance.Options.UseForeColor = True
        Me.LblCFixTenor.Location = New System.Drawing.Point(495, 58)
        Me.LblCFixTenor.Name = "LblCFixTenor"
        Me.LblCFixTenor.Size = New System.Drawing.Size(62, 13)
        Me.LblCFixTenor.TabIndex = 106
        Me.LblCFixTenor.Text = "LblCFixTenor"
        Me.mmCRemarks.Location = New System.Drawing.Point(610, 148)
        Me.mmCRemarks.Name = "mmCRemarks"
        Me.mmCRemarks.Size = New System.Drawing.Size(193, 47)
        Me.mmCRemarks.TabIndex = 38
        Me.LblCFloatIndex.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LblCFloatIndex.Appearance.Options.UseForeColor = True
        Me.LblCFloatIndex.Location = New System.Drawing.Point(17, 81)
        Me.LblCFloatIndex.Name = "LblCFloatIndex"
        Me.LblCFloatIndex.Size = New System.Drawing.Size(72, 13)
        Me.LblCFloatIndex.TabIndex = 104
        Me.LblCFloatIndex.Text = "LblCFloatIndex"
        Me.dtpCNCD.EditValue = Nothing
        Me.dtpCNCD.EnterMoveNextControl = True
        Me.dtpCNCD.Location = New System.Drawing.Point(940, 125)
        Me.dtpCNCD.Name = "dtpCNCD"
        Me.dtpCNCD.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpCNCD.Properties.Appearance.Options.UseBackColor = True
        Me.dtpCNCD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpCNCD.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpCNCD.Size = New System.Drawing.Size(141, 20)
        Me.dtpCNCD.TabIndex = 44
        Me.LblCCounterParty.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LblCCounterParty.Appearance.Options.UseForeColor = True
        Me.LblCCounterParty.Location = New System.Drawing.Point(495, 34)
        Me.LblCCounterParty.Name = "LblCCounterParty"
        Me.LblCCounterParty.Size = New System.Drawing.Size(85, 13)
        Me.LblCCounterParty.TabIndex = 110
        Me.LblCCounterParty.Text = "LblCCounterParty"
        Me.dtpCDealDate.EditValue = Nothing
        Me.dtpCDealDate.EnterMoveNextControl = True
        Me.dtpCDealDate.Location = New System.Drawing.Point(940, 8)
        Me.dtpCDealDate.Name = "dtpCDealDate"
        Me.dtpCDealDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpCDealDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpCDealDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpCDealDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpCDealDate.Size = New System.Drawing.Size(141, 20)
        Me.dtpCDealDate.TabIndex = 39
        Me.LblCSettCurrency.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LblCSettCurrency.Appearance.Options.UseForeColor = True
        Me.LblCSettCurrency.Location = New System.Drawing.Point(17, 200)
        Me.LblCSettCurrency.Name = "LblCSettCurrency"
        Me.LblCSettCurrency.Size = New System.Drawing.Size(84, 13)
        Me.LblCSettCurrency.TabIndex = 107
        Me.LblCSettCurrency.Text = "LblCSettCurrency"
        Me.dtpCAccDate.EditValue = Nothing
        Me.dtpCAccDate.EnterMoveNextControl = True
        Me.dtpCAccDate.Location = New System.Drawing.Point(940, 31)
        Me.dtpCAccDate.Name = "dtpCAccDate"
        Me.dtpCAccDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpCAccDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpCAccDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpCAccDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpCAccDate.Size = New System.Drawing.Size(141, 20)
        Me.dtpCAccDate.TabIndex = 40
        Me.LblCFixFloat.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LblCFixFloat.Appearance.Options.UseForeColor = True
        Me.LblCFixFloat.Location = New System.Drawing.Point(17, 57)
        Me.LblCFixFloat.Name = "LblCFixFloat"
        Me.LblCFixFloat.Size = New System.Drawing.Size(58, 13)
        Me.LblCFixFloat.TabIndex = 108
        Me.LblCFixFloat.Text = "LblCFixFloat"
        Me.dtpCMaturityDate.EditValue = Nothing
        Me.dtpCMaturityDate.Location = New System.Drawing.Point(940, 78)
        Me.dtpCMaturityDate.Name = "dtpCMaturityDate"
        Me.dtpCMaturityDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpCMaturityDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpCMaturityDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpCMaturityDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpCMaturityDate.Size = New System.Drawing.Size(141, 20)
        Me.dtpCMaturityDate.TabIndex = 42
        Me.LblCStockCode.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LblCStockCode.Appearance.Options.UseForeColor = True
        Me.LblCStockCode.Location = New System.Drawing.Point(495, 104)
        Me.LblCStockCode.Name = "LblCStockCode"
        Me.LblCStockCode.Size = New System.Drawing.Size(71, 13)
        Me.LblCStockCode.TabIndex = 103
        Me.LblCStockCode.Text = "LblCStockCode"
        Me.dtpCLCD.EditValue = Nothing
        Me.dtpCLCD.EnterMoveNextControl = True
        Me.dtpCLCD.Location = New System.Drawing.Point(940, 102)
        Me.dtpCLCD.Name = "dtpCLCD"
        Me.dtpCLCD.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpCLCD.Properties.Appearance.Options.UseBackColor = True
        Me.dtpCLCD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    End Sub

End Class
