Partial Class UCRPIRSDealEntry
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UCRPIRSDealEntry))
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule8 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.gccCUFV.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "UnitFaceValue", "{0:n2}")})
        Me.gccCUFV.Visible = True
        Me.gccCUFV.VisibleIndex = 1
        Me.gccCSecondPrincipal.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccCSecondPrincipal.AppearanceCell.Options.UseBackColor = True
        Me.gccCSecondPrincipal.Caption = "gccCSecondPrincipal"
        Me.gccCSecondPrincipal.ColumnEdit = Me.CalcBuyUnit
        Me.gccCSecondPrincipal.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccCSecondPrincipal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccCSecondPrincipal.FieldName = "SecondPrincipal"
        Me.gccCSecondPrincipal.Name = "gccCSecondPrincipal"
        Me.gccCSecondPrincipal.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SecondPrincipal", "{0:n2}")})
        Me.gccCSecondPrincipal.Visible = True
        Me.gccCSecondPrincipal.VisibleIndex = 2
        Me.gccCNetProceed.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccCNetProceed.AppearanceCell.Options.UseBackColor = True
        Me.gccCNetProceed.Caption = "gccCNetProceed"
        Me.gccCNetProceed.ColumnEdit = Me.CalcBuyUnit
        Me.gccCNetProceed.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccCNetProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccCNetProceed.FieldName = "SCNetProceed"
        Me.gccCNetProceed.Name = "gccCNetProceed"
        Me.gccCNetProceed.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SCNetProceed", "{0:n2}")})
        Me.gccCNetProceed.Visible = True
        Me.gccCNetProceed.VisibleIndex = 3
        Me.gccCSwapNetProceed.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccCSwapNetProceed.AppearanceCell.Options.UseBackColor = True
        Me.gccCSwapNetProceed.Caption = "gccCSwapNetProceed"
        Me.gccCSwapNetProceed.ColumnEdit = Me.CalcBuyUnit
        Me.gccCSwapNetProceed.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccCSwapNetProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccCSwapNetProceed.FieldName = "SwapNetProceed"
        Me.gccCSwapNetProceed.Name = "gccCSwapNetProceed"
        Me.gccCSwapNetProceed.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SwapNetProceed", "{0:n2}")})
        Me.gccCSwapNetProceed.Visible = True
        Me.gccCSwapNetProceed.VisibleIndex = 4
        Me.gccCFXExchgRate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccCFXExchgRate.AppearanceCell.Options.UseBackColor = True
        Me.gccCFXExchgRate.Caption = "gccCFXExchgRate"
        Me.gccCFXExchgRate.ColumnEdit = Me.CalcExchg
        Me.gccCFXExchgRate.FieldName = "FXExchgRate"
        Me.gccCFXExchgRate.Name = "gccCFXExchgRate"
        Me.gccCFXExchgRate.Visible = True
        Me.gccCFXExchgRate.VisibleIndex = 5
        '
        'GcIRSTransaction
        '
        Me.GcIRSTransaction.Controls.Add(Me.gcIRS)
        Me.GcIRSTransaction.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GcIRSTransaction.Location = New System.Drawing.Point(0, 65)
        Me.GcIRSTransaction.LookAndFeel.SkinName = "Office 2010 Black"
        Me.GcIRSTransaction.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GcIRSTransaction.Name = "GcIRSTransaction"
        Me.GcIRSTransaction.Size = New System.Drawing.Size(1158, 245)
        Me.GcIRSTransaction.TabIndex = 22
        Me.GcIRSTransaction.Text = "GcIRSTransaction"
        '
        'PanelVIRS
        '
        Me.PanelVIRS.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelVIRS.Appearance.Options.UseBackColor = True
        Me.PanelVIRS.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelVIRS.Controls.Add(Me.LblInformation)
        Me.PanelVIRS.Controls.Add(Me.PicIRS)
        Me.PanelVIRS.Controls.Add(Me.lblID)
        Me.PanelVIRS.Controls.Add(Me.LblStockApproval)
        Me.PanelVIRS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelVIRS.Location = New System.Drawing.Point(2, 2)
        Me.PanelVIRS.Name = "PanelVIRS"
        Me.PanelVIRS.Size = New System.Drawing.Size(520, 57)
        Me.PanelVIRS.TabIndex = 21
        '
        'LblInformation
        '
        Me.LblInformation.Appearance.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblInformation.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.LblInformation.Appearance.Options.UseFont = True
        Me.LblInformation.Appearance.Options.UseForeColor = True
        Me.LblInformation.Location = New System.Drawing.Point(115, 6)
        Me.LblInformation.Name = "LblInformation"
        Me.LblInformation.Size = New System.Drawing.Size(84, 13)
        Me.LblInformation.TabIndex = 176
        Me.LblInformation.Text = "LblInformation"
        '
        'PicIRS
        '
        Me.PicIRS.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicIRS.Dock = System.Windows.Forms.DockStyle.Left
        Me.PicIRS.EditValue = CType(resources.GetObject("PicIRS.EditValue"), Object)
        Me.PicIRS.Location = New System.Drawing.Point(0, 0)
        Me.PicIRS.Name = "PicIRS"
        Me.PicIRS.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicIRS.Properties.Appearance.Options.UseBackColor = True
        Me.PicIRS.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicIRS.Size = New System.Drawing.Size(85, 57)
        Me.PicIRS.TabIndex = 175
        '
        'lblID
        '
        Me.lblID.Appearance.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblID.Appearance.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblID.Appearance.Options.UseFont = True
        Me.lblID.Appearance.Options.UseForeColor = True
        Me.lblID.Location = New System.Drawing.Point(115, 22)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(26, 13)
        Me.lblID.TabIndex = 172
        Me.lblID.Text = "lblID"
        '
        'LblStockApproval
        '
        Me.LblStockApproval.Appearance.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblStockApproval.Appearance.ForeColor = System.Drawing.Color.SteelBlue
        Me.LblStockApproval.Appearance.Options.UseFont = True
        Me.LblStockApproval.Appearance.Options.UseForeColor = True
        Me.LblStockApproval.Location = New System.Drawing.Point(115, 41)
        Me.LblStockApproval.Name = "LblStockApproval"
        Me.LblStockApproval.Size = New System.Drawing.Size(99, 13)
        Me.LblStockApproval.TabIndex = 90
        Me.LblStockApproval.Text = "LblStockApproval"
        '
        'btnClear
        '
        Me.btnClear.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnClear.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnClear.ImageOptions.Image = My.Resources.Resources.Fendaren_Clear
        Me.btnClear.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnClear.Location = New System.Drawing.Point(990, 2)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(83, 61)
        Me.btnClear.TabIndex = 50
        Me.btnClear.Text = "btnClear"
        '
        'btnReverse
        '
        Me.btnReverse.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnReverse.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnReverse.ImageOptions.Image = My.Resources.Resources.Fendaren_Reverse
        Me.btnReverse.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnReverse.Location = New System.Drawing.Point(824, 2)
        Me.btnReverse.Name = "btnReverse"
        Me.btnReverse.Size = New System.Drawing.Size(83, 61)
        Me.btnReverse.TabIndex = 48
        Me.btnReverse.Text = "btnReverse"
        '
        'btnListHolding
        '
        Me.btnListHolding.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnListHolding.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnListHolding.ImageOptions.Image = My.Resources.Resources.List
        Me.btnListHolding.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnListHolding.Location = New System.Drawing.Point(658, 2)
        Me.btnListHolding.Name = "btnListHolding"
        Me.btnListHolding.Size = New System.Drawing.Size(83, 61)
        Me.btnListHolding.TabIndex = 46
        Me.btnListHolding.Text = "btnListHolding"
        '
        'btnListTrn
        '
        Me.btnListTrn.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnListTrn.ImageOptions.Image = My.Resources.Resources.Issuer
        Me.btnListTrn.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnListTrn.Location = New System.Drawing.Point(741, 2)
        Me.btnListTrn.Name = "btnListTrn"
        Me.btnListTrn.Size = New System.Drawing.Size(83, 61)
        Me.btnListTrn.TabIndex = 47
        Me.btnListTrn.Text = "btnListTrn"
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.ImageOptions.Image = My.Resources.Resources.Fendaren_Save
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSave.Location = New System.Drawing.Point(907, 2)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(83, 61)
        Me.btnSave.TabIndex = 49
        Me.btnSave.Text = "btnSave"
        '
        'btnPrint
        '
        Me.btnPrint.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPrint.ImageOptions.Image = My.Resources.Resources.Print
        Me.btnPrint.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnPrint.Location = New System.Drawing.Point(1073, 2)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(83, 61)
        Me.btnPrint.TabIndex = 51
        Me.btnPrint.TabStop = False
        Me.btnPrint.Text = "btnPrint"
        '
        'xtcIRS
        '
        Me.xtcIRS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.xtcIRS.Location = New System.Drawing.Point(0, 0)
        Me.xtcIRS.LookAndFeel.SkinName = "Office 2010 Black"
        Me.xtcIRS.LookAndFeel.UseDefaultLookAndFeel = False
        Me.xtcIRS.Name = "xtcIRS"
        Me.xtcIRS.SelectedTabPage = Me.xtpPlainVaIRS
        Me.xtcIRS.Size = New System.Drawing.Size(1158, 282)
        Me.xtcIRS.TabIndex = 91
        Me.xtcIRS.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.xtpPlainVaIRS, Me.xtpCCIRS})
        '
        'xtpPlainVaIRS
        '
        Me.xtpPlainVaIRS.Controls.Add(Me.PanelPlainVaIRS)
        Me.xtpPlainVaIRS.Name = "xtpPlainVaIRS"
        Me.xtpPlainVaIRS.Size = New System.Drawing.Size(1152, 254)
        Me.xtpPlainVaIRS.Text = "xtpPlainVaIRS"
        '
        'PanelPlainVaIRS
        '
        Me.PanelPlainVaIRS.Controls.Add(Me.grpVIRSDetails)
        Me.PanelPlainVaIRS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelPlainVaIRS.Location = New System.Drawing.Point(0, 0)
        Me.PanelPlainVaIRS.Name = "PanelPlainVaIRS"
        Me.PanelPlainVaIRS.Size = New System.Drawing.Size(1152, 254)
        Me.PanelPlainVaIRS.TabIndex = 54
        '
        'grpVIRSDetails
        '
        Me.grpVIRSDetails.Controls.Add(Me.xtsIRS)
        Me.grpVIRSDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpVIRSDetails.Location = New System.Drawing.Point(2, 2)
        Me.grpVIRSDetails.LookAndFeel.SkinName = "Office 2010 Black"
        Me.grpVIRSDetails.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grpVIRSDetails.Name = "grpVIRSDetails"
        Me.grpVIRSDetails.Size = New System.Drawing.Size(1148, 250)
        Me.grpVIRSDetails.TabIndex = 1
        Me.grpVIRSDetails.Text = "grpVIRSDetails"
        '
        'xtsIRS
        '
        Me.xtsIRS.Appearance.BackColor = System.Drawing.Color.White
        Me.xtsIRS.Appearance.Options.UseBackColor = True
        Me.xtsIRS.Controls.Add(Me.lblSettleDate)
        Me.xtsIRS.Controls.Add(Me.dtpSettleDate)
        Me.xtsIRS.Controls.Add(Me.LblLCDFloatRate)
        Me.xtsIRS.Controls.Add(Me.calcLCDFloatRate)
        Me.xtsIRS.Controls.Add(Me.cmbExcelBasis)
        Me.xtsIRS.Controls.Add(Me.LblExcelBasis)
        Me.xtsIRS.Controls.Add(Me.txtFrequency)
        Me.xtsIRS.Controls.Add(Me.lblNNCD)
        Me.xtsIRS.Controls.Add(Me.LblFrequency)
        Me.xtsIRS.Controls.Add(Me.dtpNNCD)
        Me.xtsIRS.Controls.Add(Me.LblValCode)
        Me.xtsIRS.Controls.Add(Me.LblStockCode)
        Me.xtsIRS.Controls.Add(Me.txtValCode)
        Me.xtsIRS.Controls.Add(Me.lblRemarks)
        Me.xtsIRS.Controls.Add(Me.txtStockCode)
        Me.xtsIRS.Controls.Add(Me.lblFloatRate)
        Me.xtsIRS.Controls.Add(Me.mmRemarks)
        Me.xtsIRS.Controls.Add(Me.LblTranType)
        Me.xtsIRS.Controls.Add(Me.LblAccountingDate)
        Me.xtsIRS.Controls.Add(Me.calcFloatRate)
        Me.xtsIRS.Controls.Add(Me.cmbFixFloat)
        Me.xtsIRS.Controls.Add(Me.lblFixFloat)
        Me.xtsIRS.Controls.Add(Me.LblNCD)
        Me.xtsIRS.Controls.Add(Me.cmbSettCurr)
        Me.xtsIRS.Controls.Add(Me.dtpNCD)
        Me.xtsIRS.Controls.Add(Me.dtpDealDate)
        Me.xtsIRS.Controls.Add(Me.cmbFloatIndex)
        Me.xtsIRS.Controls.Add(Me.dtpAccDate)
        Me.xtsIRS.Controls.Add(Me.cmbCounterParty)
        Me.xtsIRS.Controls.Add(Me.LblFloatIndex)
        Me.xtsIRS.Controls.Add(Me.LblDealDate)
        Me.xtsIRS.Controls.Add(Me.lblFixTenor)
        Me.xtsIRS.Controls.Add(Me.LblMaturityDate)
        Me.xtsIRS.Controls.Add(Me.cmbTranType)
        Me.xtsIRS.Controls.Add(Me.LblFixedRate)
        Me.xtsIRS.Controls.Add(Me.LblLCD)
        Me.xtsIRS.Controls.Add(Me.dtpValueDate)
        Me.xtsIRS.Controls.Add(Me.txtFixTenor)
        Me.xtsIRS.Controls.Add(Me.LblCounterParty)
        Me.xtsIRS.Controls.Add(Me.dtpMaturityDate)
        Me.xtsIRS.Controls.Add(Me.dtpLCD)
        Me.xtsIRS.Controls.Add(Me.LblValueDate)
        Me.xtsIRS.Controls.Add(Me.calcFixedRate)
        Me.xtsIRS.Controls.Add(Me.LblSettCurrency)
        Me.xtsIRS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.xtsIRS.Location = New System.Drawing.Point(2, 21)
        Me.xtsIRS.Name = "xtsIRS"
        Me.xtsIRS.Size = New System.Drawing.Size(1144, 227)
        Me.xtsIRS.TabIndex = 53
        '
        'lblSettleDate
        '
        Me.lblSettleDate.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblSettleDate.Appearance.Options.UseForeColor = True
        Me.lblSettleDate.Location = New System.Drawing.Point(395, 64)
        Me.lblSettleDate.Name = "lblSettleDate"
        Me.lblSettleDate.Size = New System.Drawing.Size(61, 13)
        Me.lblSettleDate.TabIndex = 180
        Me.lblSettleDate.Text = "lblSettleDate"
        '
        'dtpSettleDate
        '
        Me.dtpSettleDate.EditValue = Nothing
        Me.dtpSettleDate.Location = New System.Drawing.Point(502, 61)
        Me.dtpSettleDate.Name = "dtpSettleDate"
        Me.dtpSettleDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpSettleDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpSettleDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpSettleDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpSettleDate.Size = New System.Drawing.Size(141, 20)
        Me.dtpSettleDate.TabIndex = 12
        '
        'LblLCDFloatRate
        '
        Me.LblLCDFloatRate.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LblLCDFloatRate.Appearance.Options.UseForeColor = True
        Me.LblLCDFloatRate.Location = New System.Drawing.Point(701, 65)
        Me.LblLCDFloatRate.Name = "LblLCDFloatRate"
        Me.LblLCDFloatRate.Size = New System.Drawing.Size(79, 13)
        Me.LblLCDFloatRate.TabIndex = 178
        Me.LblLCDFloatRate.Text = "LblLCDFloatRate"
        '
        'calcLCDFloatRate
        '
        Me.calcLCDFloatRate.EnterMoveNextControl = True
        Me.calcLCDFloatRate.Location = New System.Drawing.Point(813, 61)
        Me.calcLCDFloatRate.Name = "calcLCDFloatRate"
        Me.calcLCDFloatRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcLCDFloatRate.Properties.Appearance.Options.UseBackColor = True
        Me.calcLCDFloatRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcLCDFloatRate.Properties.DisplayFormat.FormatString = "#,##0.0000%;(#,##0.0000)%;0.0000%"
        Me.calcLCDFloatRate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcLCDFloatRate.Properties.Mask.EditMask = "p6"
        Me.calcLCDFloatRate.Size = New System.Drawing.Size(141, 20)
        Me.calcLCDFloatRate.TabIndex = 22
        '
        'cmbExcelBasis
        '
        Me.cmbExcelBasis.Location = New System.Drawing.Point(813, 84)
        Me.cmbExcelBasis.Name = "cmbExcelBasis"
        Me.cmbExcelBasis.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbExcelBasis.Properties.Appearance.Options.UseBackColor = True
        Me.cmbExcelBasis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbExcelBasis.Properties.Items.AddRange(New Object() {"0 - 30 / 360 US (NASD)", "1 - Actual / Actual", "2 - Actual / 360", "3 - Actual / 365", "4 - 30 / 360 Euro"})
        Me.cmbExcelBasis.Size = New System.Drawing.Size(141, 20)
        Me.cmbExcelBasis.TabIndex = 20
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpVIRS.SetValidationRule(Me.cmbExcelBasis, ConditionValidationRule3)
        '
        'LblExcelBasis
        '
        Me.LblExcelBasis.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LblExcelBasis.Appearance.Options.UseForeColor = True
        Me.LblExcelBasis.Location = New System.Drawing.Point(701, 87)
        Me.LblExcelBasis.Name = "LblExcelBasis"
        Me.LblExcelBasis.Size = New System.Drawing.Size(62, 13)
        Me.LblExcelBasis.TabIndex = 48
        Me.LblExcelBasis.Text = "LblExcelBasis"
        '
        'txtFrequency
        '
        Me.txtFrequency.EditValue = ""
        Me.txtFrequency.Enabled = False
        Me.txtFrequency.Location = New System.Drawing.Point(813, 107)
        Me.txtFrequency.Name = "txtFrequency"
        Me.txtFrequency.Properties.AllowFocused = False
        Me.txtFrequency.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtFrequency.Properties.Appearance.Options.UseBackColor = True
        Me.txtFrequency.Properties.Mask.EditMask = "n0"
        Me.txtFrequency.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtFrequency.Size = New System.Drawing.Size(141, 20)
        Me.txtFrequency.TabIndex = 221
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule1.ErrorText = "Frequency cannot equal to 0"
        ConditionValidationRule1.Value1 = 0
        Me.dvpVIRS.SetValidationRule(Me.txtFrequency, ConditionValidationRule1)
        '
        'lblNNCD
        '
        Me.lblNNCD.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblNNCD.Appearance.Options.UseForeColor = True
        Me.lblNNCD.Location = New System.Drawing.Point(395, 158)
        Me.lblNNCD.Name = "lblNNCD"
        Me.lblNNCD.Size = New System.Drawing.Size(38, 13)
        Me.lblNNCD.TabIndex = 176
        Me.lblNNCD.Text = "lblNNCD"
        '
        'LblFrequency
        '
        Me.LblFrequency.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LblFrequency.Appearance.Options.UseForeColor = True
        Me.LblFrequency.Location = New System.Drawing.Point(701, 110)
        Me.LblFrequency.Name = "LblFrequency"
        Me.LblFrequency.Size = New System.Drawing.Size(64, 13)
        Me.LblFrequency.TabIndex = 55
        Me.LblFrequency.Text = "LblFrequency"
        '
        'dtpNNCD
        '
        Me.dtpNNCD.EditValue = Nothing
        Me.dtpNNCD.EnterMoveNextControl = True
        Me.dtpNNCD.Location = New System.Drawing.Point(502, 155)
        Me.dtpNNCD.Name = "dtpNNCD"
        Me.dtpNNCD.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpNNCD.Properties.Appearance.Options.UseBackColor = True
        Me.dtpNNCD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpNNCD.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpNNCD.Size = New System.Drawing.Size(141, 20)
        Me.dtpNNCD.TabIndex = 16
        '
        'LblValCode
        '
        Me.LblValCode.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LblValCode.Appearance.Options.UseForeColor = True
        Me.LblValCode.Location = New System.Drawing.Point(21, 182)
        Me.LblValCode.Name = "LblValCode"
        Me.LblValCode.Size = New System.Drawing.Size(52, 13)
        Me.LblValCode.TabIndex = 99
        Me.LblValCode.Text = "LblValCode"
        '
        'LblStockCode
        '
        Me.LblStockCode.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LblStockCode.Appearance.Options.UseForeColor = True
        Me.LblStockCode.Location = New System.Drawing.Point(21, 159)
        Me.LblStockCode.Name = "LblStockCode"
        Me.LblStockCode.Size = New System.Drawing.Size(64, 13)
        Me.LblStockCode.TabIndex = 2
        Me.LblStockCode.Text = "LblStockCode"
        '
        'txtValCode
        '
        Me.txtValCode.Location = New System.Drawing.Point(146, 179)
        Me.txtValCode.Name = "txtValCode"
        Me.txtValCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtValCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtValCode.Properties.MaxLength = 50
        Me.txtValCode.Size = New System.Drawing.Size(194, 20)
        Me.txtValCode.TabIndex = 9
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpVIRS.SetValidationRule(Me.txtValCode, ConditionValidationRule2)
        '
        'lblRemarks
        '
        Me.lblRemarks.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblRemarks.Appearance.Options.UseForeColor = True
        Me.lblRemarks.Location = New System.Drawing.Point(395, 186)
        Me.lblRemarks.Name = "lblRemarks"
        Me.lblRemarks.Size = New System.Drawing.Size(51, 13)
        Me.lblRemarks.TabIndex = 56
        Me.lblRemarks.Text = "lblRemarks"
        '
        'txtStockCode
        '
        Me.txtStockCode.Enabled = False
        Me.txtStockCode.Location = New System.Drawing.Point(146, 156)
        Me.txtStockCode.Name = "txtStockCode"
        Me.txtStockCode.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtStockCode.Properties.MaxLength = 50
        Me.txtStockCode.Size = New System.Drawing.Size(194, 20)
        Me.txtStockCode.TabIndex = 8
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpVIRS.SetValidationRule(Me.txtStockCode, ConditionValidationRule4)
        '
        'lblFloatRate
        '
        Me.lblFloatRate.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblFloatRate.Appearance.Options.UseForeColor = True
        Me.lblFloatRate.Location = New System.Drawing.Point(701, 41)
        Me.lblFloatRate.Name = "lblFloatRate"
        Me.lblFloatRate.Size = New System.Drawing.Size(57, 13)
        Me.lblFloatRate.TabIndex = 174
        Me.lblFloatRate.Text = "lblFloatRate"
        '
        'mmRemarks
        '
        Me.mmRemarks.Location = New System.Drawing.Point(502, 179)
        Me.mmRemarks.Name = "mmRemarks"
        Me.mmRemarks.Size = New System.Drawing.Size(452, 37)
        Me.mmRemarks.TabIndex = 17
        '
        'LblTranType
        '
        Me.LblTranType.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LblTranType.Appearance.Options.UseForeColor = True
        Me.LblTranType.Location = New System.Drawing.Point(21, 18)
        Me.LblTranType.Name = "LblTranType"
        Me.LblTranType.Size = New System.Drawing.Size(59, 13)
        Me.LblTranType.TabIndex = 44
        Me.LblTranType.Text = "LblTranType"
        '
        'LblAccountingDate
        '
        Me.LblAccountingDate.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LblAccountingDate.Appearance.Options.UseForeColor = True
        Me.LblAccountingDate.Location = New System.Drawing.Point(395, 40)
        Me.LblAccountingDate.Name = "LblAccountingDate"
        Me.LblAccountingDate.Size = New System.Drawing.Size(89, 13)
        Me.LblAccountingDate.TabIndex = 79
        Me.LblAccountingDate.Text = "LblAccountingDate"
        '
        'calcFloatRate
        '
        Me.calcFloatRate.EnterMoveNextControl = True
        Me.calcFloatRate.Location = New System.Drawing.Point(813, 38)
        Me.calcFloatRate.Name = "calcFloatRate"
        Me.calcFloatRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcFloatRate.Properties.Appearance.Options.UseBackColor = True
        Me.calcFloatRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcFloatRate.Properties.DisplayFormat.FormatString = "#,##0.0000%;(#,##0.0000)%;0.0000%"
        Me.calcFloatRate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcFloatRate.Properties.Mask.EditMask = "p6"
        Me.calcFloatRate.Size = New System.Drawing.Size(141, 20)
        Me.calcFloatRate.TabIndex = 19
        '
        'cmbFixFloat
        '
        Me.cmbFixFloat.Location = New System.Drawing.Point(146, 38)
        Me.cmbFixFloat.Name = "cmbFixFloat"
        Me.cmbFixFloat.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFixFloat.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFixFloat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFixFloat.Size = New System.Drawing.Size(141, 20)
        Me.cmbFixFloat.TabIndex = 3
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpVIRS.SetValidationRule(Me.cmbFixFloat, ConditionValidationRule6)
        '
        'lblFixFloat
        '
        Me.lblFixFloat.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblFixFloat.Appearance.Options.UseForeColor = True
        Me.lblFixFloat.Location = New System.Drawing.Point(21, 41)
        Me.lblFixFloat.Name = "lblFixFloat"
        Me.lblFixFloat.Size = New System.Drawing.Size(48, 13)
        Me.lblFixFloat.TabIndex = 94
        Me.lblFixFloat.Text = "lblFixFloat"
        '
        'LblNCD
        '
        Me.LblNCD.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LblNCD.Appearance.Options.UseForeColor = True
        Me.LblNCD.Location = New System.Drawing.Point(395, 134)
        Me.LblNCD.Name = "LblNCD"
        Me.LblNCD.Size = New System.Drawing.Size(34, 13)
        Me.LblNCD.TabIndex = 25
        Me.LblNCD.Text = "LblNCD"
        '
        'cmbSettCurr
        '
        Me.cmbSettCurr.Location = New System.Drawing.Point(146, 133)
        Me.cmbSettCurr.Name = "cmbSettCurr"
        Me.cmbSettCurr.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbSettCurr.Properties.Appearance.Options.UseBackColor = True
        Me.cmbSettCurr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbSettCurr.Properties.DropDownRows = 8
        Me.cmbSettCurr.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbSettCurr.Properties.HotTrackItems = False
        Me.cmbSettCurr.Properties.NullText = ""
        Me.cmbSettCurr.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbSettCurr.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbSettCurr.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbSettCurr.Size = New System.Drawing.Size(141, 20)
        Me.cmbSettCurr.TabIndex = 7
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpVIRS.SetValidationRule(Me.cmbSettCurr, ConditionValidationRule5)
        '
        'dtpNCD
        '
        Me.dtpNCD.EditValue = Nothing
        Me.dtpNCD.EnterMoveNextControl = True
        Me.dtpNCD.Location = New System.Drawing.Point(502, 131)
        Me.dtpNCD.Name = "dtpNCD"
        Me.dtpNCD.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpNCD.Properties.Appearance.Options.UseBackColor = True
        Me.dtpNCD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpNCD.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpNCD.Size = New System.Drawing.Size(141, 20)
        Me.dtpNCD.TabIndex = 15
        '
        'dtpDealDate
        '
        Me.dtpDealDate.EditValue = Nothing
        Me.dtpDealDate.EnterMoveNextControl = True
        Me.dtpDealDate.Location = New System.Drawing.Point(502, 15)
        Me.dtpDealDate.Name = "dtpDealDate"
        Me.dtpDealDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpDealDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpDealDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDealDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpDealDate.Size = New System.Drawing.Size(141, 20)
        Me.dtpDealDate.TabIndex = 10
        '
        'cmbFloatIndex
        '
        Me.cmbFloatIndex.Location = New System.Drawing.Point(146, 86)
        Me.cmbFloatIndex.Name = "cmbFloatIndex"
        Me.cmbFloatIndex.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFloatIndex.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFloatIndex.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(CType(4, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.cmbFloatIndex.Properties.DropDownRows = 8
        Me.cmbFloatIndex.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFloatIndex.Properties.HotTrackItems = False
        Me.cmbFloatIndex.Properties.NullText = ""
        Me.cmbFloatIndex.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFloatIndex.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFloatIndex.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFloatIndex.Size = New System.Drawing.Size(141, 20)
        Me.cmbFloatIndex.TabIndex = 5
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.dvpVIRS.SetValidationRule(Me.cmbFloatIndex, ConditionValidationRule7)
        '
        'dtpAccDate
        '
        Me.dtpAccDate.EditValue = Nothing
        Me.dtpAccDate.EnterMoveNextControl = True
        Me.dtpAccDate.Location = New System.Drawing.Point(502, 38)
        Me.dtpAccDate.Name = "dtpAccDate"
        Me.dtpAccDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpAccDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpAccDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpAccDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpAccDate.Size = New System.Drawing.Size(141, 20)
        Me.dtpAccDate.TabIndex = 11
        '
        'cmbCounterParty
        '
        Me.cmbCounterParty.Location = New System.Drawing.Point(146, 62)
        Me.cmbCounterParty.Name = "cmbCounterParty"
        Me.cmbCounterParty.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCounterParty.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCounterParty.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbCounterParty.Properties.DropDownRows = 8
        Me.cmbCounterParty.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbCounterParty.Properties.HotTrackItems = False
        Me.cmbCounterParty.Properties.NullText = ""
        Me.cmbCounterParty.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCounterParty.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbCounterParty.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCounterParty.Size = New System.Drawing.Size(141, 20)
        Me.cmbCounterParty.TabIndex = 4
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        Me.dvpVIRS.SetValidationRule(Me.cmbCounterParty, ConditionValidationRule8)
        '
        'LblFloatIndex
        '
        Me.LblFloatIndex.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LblFloatIndex.Appearance.Options.UseForeColor = True
        Me.LblFloatIndex.Location = New System.Drawing.Point(21, 89)
        Me.LblFloatIndex.Name = "LblFloatIndex"
        Me.LblFloatIndex.Size = New System.Drawing.Size(65, 13)
        Me.LblFloatIndex.TabIndex = 85
        Me.LblFloatIndex.Text = "LblFloatIndex"
        '
        'LblDealDate
        '
        Me.LblDealDate.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LblDealDate.Appearance.Options.UseForeColor = True
        Me.LblDealDate.Location = New System.Drawing.Point(395, 18)
        Me.LblDealDate.Name = "LblDealDate"
        Me.LblDealDate.Size = New System.Drawing.Size(57, 13)
        Me.LblDealDate.TabIndex = 21
        Me.LblDealDate.Text = "LblDealDate"
        '
        'lblFixTenor
        '
        Me.lblFixTenor.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblFixTenor.Appearance.Options.UseForeColor = True
        Me.lblFixTenor.Location = New System.Drawing.Point(21, 112)
        Me.lblFixTenor.Name = "lblFixTenor"
        Me.lblFixTenor.Size = New System.Drawing.Size(52, 13)
        Me.lblFixTenor.TabIndex = 102
        Me.lblFixTenor.Text = "lblFixTenor"
        '
        'LblMaturityDate
        '
        Me.LblMaturityDate.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LblMaturityDate.Appearance.Options.UseForeColor = True
        Me.LblMaturityDate.Location = New System.Drawing.Point(395, 87)
        Me.LblMaturityDate.Name = "LblMaturityDate"
        Me.LblMaturityDate.Size = New System.Drawing.Size(76, 13)
        Me.LblMaturityDate.TabIndex = 27
        Me.LblMaturityDate.Text = "LblMaturityDate"
        '
        'cmbTranType
        '
        Me.cmbTranType.EditValue = ""
        Me.cmbTranType.Location = New System.Drawing.Point(146, 15)
        Me.cmbTranType.Name = "cmbTranType"
        Me.cmbTranType.Properties.Appearance.BackColor = System.Drawing.Color.LightGreen
        Me.cmbTranType.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.cmbTranType.Properties.Appearance.Options.UseBackColor = True
        Me.cmbTranType.Properties.Appearance.Options.UseForeColor = True
    End Sub
End Class
