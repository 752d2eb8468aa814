Partial Class UcRPFXSwap
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem26 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule19 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem27 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule20 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule21 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule22 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule23 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule24 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.gccVeto = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccVetoErr = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.grpDetails = New DevExpress.XtraEditors.GroupControl()
        Me.txtMaturityRate = New DevExpress.XtraEditors.TextEdit()
        Me.txtRate = New DevExpress.XtraEditors.TextEdit()
        Me.lblMaturityRate = New DevExpress.XtraEditors.LabelControl()
        Me.cmbTranType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblTranType = New DevExpress.XtraEditors.LabelControl()
        Me.cmbCounterParty = New FendarenControls.FendarenLookUpEdit()
        Me.lblCounterParty = New DevExpress.XtraEditors.LabelControl()
        Me.rdgSwapType = New DevExpress.XtraEditors.RadioGroup()
        Me.lblSwapType = New DevExpress.XtraEditors.LabelControl()
        Me.dtpSettleDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblSettleDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpDealDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtpAccDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtpMaturityDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblMaturityDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblDealDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblAccDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblRemarks = New DevExpress.XtraEditors.LabelControl()
        Me.mmRemarks = New DevExpress.XtraEditors.MemoEdit()
        Me.LblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.LblValCode = New DevExpress.XtraEditors.LabelControl()
        Me.txtStockCode = New DevExpress.XtraEditors.TextEdit()
        Me.txtValCode = New DevExpress.XtraEditors.TextEdit()
        Me.lblBuySell = New DevExpress.XtraEditors.LabelControl()
        Me.cmbBuySell = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtSwapCurr = New DevExpress.XtraEditors.TextEdit()
        Me.lblCurrencyPair = New DevExpress.XtraEditors.LabelControl()
        Me.cmbCurrencyPair = New FendarenControls.FendarenLookUpEdit()
        Me.lblCurrencyCode = New DevExpress.XtraEditors.LabelControl()
        Me.lblRate = New DevExpress.XtraEditors.LabelControl()
        Me.cmbCurr = New FendarenControls.FendarenLookUpEdit()
        Me.grpAllocation = New DevExpress.XtraEditors.GroupControl()
        Me.gcFXSwap = New DevExpress.XtraGrid.GridControl()
        Me.gvFXSwap = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.gccFundCode = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.cmbFundCode = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.gccUFV = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.CalcBuyUnit = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.gccSecondPrincipal = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccSCNetProceed = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccSwapNetProceed = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.sccFXSwap = New DevExpress.XtraEditors.SplitContainerControl()
        Me.panelButtons = New DevExpress.XtraEditors.PanelControl()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.LblInformation = New DevExpress.XtraEditors.LabelControl()
        Me.lblID = New DevExpress.XtraEditors.LabelControl()
        Me.LblStockApproval = New DevExpress.XtraEditors.LabelControl()
        Me.btnListHolding = New DevExpress.XtraEditors.SimpleButton()
        Me.btnListTrn = New DevExpress.XtraEditors.SimpleButton()
        Me.btnReverse = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnClear = New DevExpress.XtraEditors.SimpleButton()
        Me.dvpFXSwap = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.gbGeneral = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gbProceed = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gbUnit = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gridBand4 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        CType(Me.grpDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDetails.SuspendLayout()
        CType(Me.txtMaturityRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTranType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCounterParty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdgSwapType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSettleDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDealDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDealDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAccDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpMaturityDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mmRemarks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtValCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBuySell.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSwapCurr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCurrencyPair.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCurr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpAllocation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpAllocation.SuspendLayout()
        CType(Me.gcFXSwap, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvFXSwap, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcBuyUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sccFXSwap, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.sccFXSwap.SuspendLayout()
        CType(Me.panelButtons, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelButtons.SuspendLayout()
        CType(Me.dvpFXSwap, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gccVeto
        '
        Me.gccVeto.Caption = "gccVeto"
        Me.gccVeto.FieldName = "Veto"
        Me.gccVeto.Name = "gccVeto"
        '
        'gccVetoErr
        '
        Me.gccVetoErr.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gccVetoErr.AppearanceCell.Options.UseBackColor = True
        Me.gccVetoErr.Caption = "gccVetoErr"
        Me.gccVetoErr.FieldName = "VetoErr"
        Me.gccVetoErr.Name = "gccVetoErr"
        Me.gccVetoErr.OptionsColumn.AllowEdit = False
        Me.gccVetoErr.OptionsColumn.ReadOnly = True
        Me.gccVetoErr.Visible = True
        '
        'grpDetails
        '
        Me.grpDetails.Controls.Add(Me.txtMaturityRate)
        Me.grpDetails.Controls.Add(Me.txtRate)
        Me.grpDetails.Controls.Add(Me.lblMaturityRate)
        Me.grpDetails.Controls.Add(Me.cmbTranType)
        Me.grpDetails.Controls.Add(Me.lblTranType)
        Me.grpDetails.Controls.Add(Me.cmbCounterParty)
        Me.grpDetails.Controls.Add(Me.lblCounterParty)
        Me.grpDetails.Controls.Add(Me.rdgSwapType)
        Me.grpDetails.Controls.Add(Me.lblSwapType)
        Me.grpDetails.Controls.Add(Me.dtpSettleDate)
        Me.grpDetails.Controls.Add(Me.lblSettleDate)
        Me.grpDetails.Controls.Add(Me.dtpDealDate)
        Me.grpDetails.Controls.Add(Me.dtpAccDate)
        Me.grpDetails.Controls.Add(Me.dtpMaturityDate)
        Me.grpDetails.Controls.Add(Me.lblMaturityDate)
        Me.grpDetails.Controls.Add(Me.lblDealDate)
        Me.grpDetails.Controls.Add(Me.lblAccDate)
        Me.grpDetails.Controls.Add(Me.lblRemarks)
        Me.grpDetails.Controls.Add(Me.mmRemarks)
        Me.grpDetails.Controls.Add(Me.LblStockCode)
        Me.grpDetails.Controls.Add(Me.LblValCode)
        Me.grpDetails.Controls.Add(Me.txtStockCode)
        Me.grpDetails.Controls.Add(Me.txtValCode)
        Me.grpDetails.Controls.Add(Me.lblBuySell)
        Me.grpDetails.Controls.Add(Me.cmbBuySell)
        Me.grpDetails.Controls.Add(Me.txtSwapCurr)
        Me.grpDetails.Controls.Add(Me.lblCurrencyPair)
        Me.grpDetails.Controls.Add(Me.cmbCurrencyPair)
        Me.grpDetails.Controls.Add(Me.lblCurrencyCode)
        Me.grpDetails.Controls.Add(Me.lblRate)
        Me.grpDetails.Controls.Add(Me.cmbCurr)
        Me.grpDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpDetails.Location = New System.Drawing.Point(0, 0)
        Me.grpDetails.Name = "grpDetails"
        Me.grpDetails.Size = New System.Drawing.Size(1039, 272)
        Me.grpDetails.TabIndex = 0
        Me.grpDetails.Text = "grpDetails"
        '
        'txtMaturityRate
        '
        Me.txtMaturityRate.Location = New System.Drawing.Point(136, 208)
        Me.txtMaturityRate.Name = "txtMaturityRate"
        Me.txtMaturityRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtMaturityRate.Properties.Appearance.Options.UseBackColor = True
        Me.txtMaturityRate.Properties.DisplayFormat.FormatString = "f10"
        Me.txtMaturityRate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtMaturityRate.Size = New System.Drawing.Size(141, 20)
        Me.txtMaturityRate.TabIndex = 9
        '
        'txtRate
        '
        Me.txtRate.Location = New System.Drawing.Point(136, 182)
        Me.txtRate.Name = "txtRate"
        Me.txtRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtRate.Properties.Appearance.Options.UseBackColor = True
        Me.txtRate.Properties.DisplayFormat.FormatString = "f10"
        Me.txtRate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtRate.Size = New System.Drawing.Size(141, 20)
        Me.txtRate.TabIndex = 8
        '
        'lblMaturityRate
        '
        Me.lblMaturityRate.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblMaturityRate.Appearance.Options.UseForeColor = True
        Me.lblMaturityRate.Location = New System.Drawing.Point(18, 211)
        Me.lblMaturityRate.Name = "lblMaturityRate"
        Me.lblMaturityRate.Size = New System.Drawing.Size(73, 13)
        Me.lblMaturityRate.TabIndex = 133208
        Me.lblMaturityRate.Text = "lblMaturityRate"
        '
        'cmbTranType
        '
        Me.cmbTranType.EditValue = ""
        Me.cmbTranType.Location = New System.Drawing.Point(136, 34)
        Me.cmbTranType.Name = "cmbTranType"
        Me.cmbTranType.Properties.Appearance.BackColor = System.Drawing.Color.LightGreen
        Me.cmbTranType.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.cmbTranType.Properties.Appearance.Options.UseBackColor = True
        Me.cmbTranType.Properties.Appearance.Options.UseForeColor = True
        Me.cmbTranType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTranType.Size = New System.Drawing.Size(88, 20)
        ToolTipTitleItem26.Text = "Transaction Mode"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "Please Choose Transaction Mode" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "OPEN or CLOSE or EDIT"
        SuperToolTip10.Items.Add(ToolTipTitleItem26)
        SuperToolTip10.Items.Add(ToolTipItem10)
        Me.cmbTranType.SuperTip = SuperToolTip10
        Me.cmbTranType.TabIndex = 1
        ConditionValidationRule19.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule19.ErrorText = "This value is not valid"
        Me.dvpFXSwap.SetValidationRule(Me.cmbTranType, ConditionValidationRule19)
        '
        'lblTranType
        '
        Me.lblTranType.Location = New System.Drawing.Point(18, 37)
        Me.lblTranType.Name = "lblTranType"
        Me.lblTranType.Size = New System.Drawing.Size(56, 13)
        Me.lblTranType.TabIndex = 133207
        Me.lblTranType.Text = "lblTranType"
        '
        'cmbCounterParty
        '
        Me.cmbCounterParty.Location = New System.Drawing.Point(136, 86)
        Me.cmbCounterParty.Name = "cmbCounterParty"
        Me.cmbCounterParty.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCounterParty.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCounterParty.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbCounterParty.Properties.DropDownRows = 8
        Me.cmbCounterParty.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbCounterParty.Properties.HotTrackItems = False
        Me.cmbCounterParty.Properties.NullText = ""
        Me.cmbCounterParty.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCounterParty.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbCounterParty.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCounterParty.Size = New System.Drawing.Size(141, 20)
        ToolTipTitleItem27.Text = "Bank/Financial Institution"
        ToolTipItem13.LeftIndent = 6
        ToolTipItem13.Text = "Please select Bank/Financial Institution."
        SuperToolTip11.Items.Add(ToolTipTitleItem27)
        SuperToolTip11.Items.Add(ToolTipItem13)
        Me.cmbCounterParty.SuperTip = SuperToolTip11
        Me.cmbCounterParty.TabIndex = 3
        ConditionValidationRule20.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule20.ErrorText = "This value is not valid"
        Me.dvpFXSwap.SetValidationRule(Me.cmbCounterParty, ConditionValidationRule20)
        '
        'lblCounterParty
        '
        Me.lblCounterParty.Location = New System.Drawing.Point(18, 89)
        Me.lblCounterParty.Name = "lblCounterParty"
        Me.lblCounterParty.Size = New System.Drawing.Size(75, 13)
        Me.lblCounterParty.TabIndex = 133205
        Me.lblCounterParty.Text = "lblCounterParty"
        '
        'rdgSwapType
        '
        Me.rdgSwapType.Location = New System.Drawing.Point(136, 57)
        Me.rdgSwapType.Name = "rdgSwapType"
        Me.rdgSwapType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("FXS", "FX Swap"), New DevExpress.XtraEditors.Controls.RadioGroupItem("LTFX", "Long Term FX Swap")})
        Me.rdgSwapType.Size = New System.Drawing.Size(300, 26)
        Me.rdgSwapType.TabIndex = 2
        '
        'lblSwapType
        '
        Me.lblSwapType.Location = New System.Drawing.Point(18, 66)
        Me.lblSwapType.Name = "lblSwapType"
        Me.lblSwapType.Size = New System.Drawing.Size(60, 13)
        Me.lblSwapType.TabIndex = 222
        Me.lblSwapType.Text = "lblSwapType"
        '
        'dtpSettleDate
        '
        Me.dtpSettleDate.EditValue = Nothing
        Me.dtpSettleDate.Location = New System.Drawing.Point(612, 110)
        Me.dtpSettleDate.Name = "dtpSettleDate"
        Me.dtpSettleDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpSettleDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpSettleDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpSettleDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpSettleDate.Size = New System.Drawing.Size(141, 20)
        Me.dtpSettleDate.TabIndex = 13
        '
        'lblSettleDate
        '
        Me.lblSettleDate.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblSettleDate.Appearance.Options.UseForeColor = True
        Me.lblSettleDate.Location = New System.Drawing.Point(494, 113)
        Me.lblSettleDate.Name = "lblSettleDate"
        Me.lblSettleDate.Size = New System.Drawing.Size(61, 13)
        Me.lblSettleDate.TabIndex = 220
        Me.lblSettleDate.Text = "lblSettleDate"
        '
        'dtpDealDate
        '
        Me.dtpDealDate.EditValue = Nothing
        Me.dtpDealDate.EnterMoveNextControl = True
        Me.dtpDealDate.Location = New System.Drawing.Point(612, 63)
        Me.dtpDealDate.Name = "dtpDealDate"
        Me.dtpDealDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpDealDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpDealDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDealDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpDealDate.Size = New System.Drawing.Size(141, 20)
        Me.dtpDealDate.TabIndex = 11
        '
        'dtpAccDate
        '
        Me.dtpAccDate.EditValue = Nothing
        Me.dtpAccDate.EnterMoveNextControl = True
        Me.dtpAccDate.Location = New System.Drawing.Point(612, 86)
        Me.dtpAccDate.Name = "dtpAccDate"
        Me.dtpAccDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpAccDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpAccDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpAccDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpAccDate.Size = New System.Drawing.Size(141, 20)
        Me.dtpAccDate.TabIndex = 12
        '
        'dtpMaturityDate
        '
        Me.dtpMaturityDate.EditValue = Nothing
        Me.dtpMaturityDate.Location = New System.Drawing.Point(612, 133)
        Me.dtpMaturityDate.Name = "dtpMaturityDate"
        Me.dtpMaturityDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpMaturityDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpMaturityDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpMaturityDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpMaturityDate.Size = New System.Drawing.Size(141, 20)
        Me.dtpMaturityDate.TabIndex = 14
        '
        'lblMaturityDate
        '
        Me.lblMaturityDate.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblMaturityDate.Appearance.Options.UseForeColor = True
        Me.lblMaturityDate.Location = New System.Drawing.Point(494, 136)
        Me.lblMaturityDate.Name = "lblMaturityDate"
        Me.lblMaturityDate.Size = New System.Drawing.Size(73, 13)
        Me.lblMaturityDate.TabIndex = 218
        Me.lblMaturityDate.Text = "lblMaturityDate"
        '
        'lblDealDate
        '
        Me.lblDealDate.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblDealDate.Appearance.Options.UseForeColor = True
        Me.lblDealDate.Location = New System.Drawing.Point(494, 66)
        Me.lblDealDate.Name = "lblDealDate"
        Me.lblDealDate.Size = New System.Drawing.Size(54, 13)
        Me.lblDealDate.TabIndex = 219
        Me.lblDealDate.Text = "lblDealDate"
        '
        'lblAccDate
        '
        Me.lblAccDate.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblAccDate.Appearance.Options.UseForeColor = True
        Me.lblAccDate.Location = New System.Drawing.Point(494, 89)
        Me.lblAccDate.Name = "lblAccDate"
        Me.lblAccDate.Size = New System.Drawing.Size(50, 13)
        Me.lblAccDate.TabIndex = 217
        Me.lblAccDate.Text = "lblAccDate"
        '
        'lblRemarks
        '
        Me.lblRemarks.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblRemarks.Appearance.Options.UseForeColor = True
        Me.lblRemarks.Location = New System.Drawing.Point(494, 190)
        Me.lblRemarks.Name = "lblRemarks"
        Me.lblRemarks.Size = New System.Drawing.Size(51, 13)
        Me.lblRemarks.TabIndex = 212
        Me.lblRemarks.Text = "lblRemarks"
        '
        'mmRemarks
        '
        Me.mmRemarks.Location = New System.Drawing.Point(612, 184)
        Me.mmRemarks.Name = "mmRemarks"
        Me.mmRemarks.Size = New System.Drawing.Size(259, 41)
        Me.mmRemarks.TabIndex = 16
        '
        'LblStockCode
        '
        Me.LblStockCode.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LblStockCode.Appearance.Options.UseForeColor = True
        Me.LblStockCode.Location = New System.Drawing.Point(18, 238)
        Me.LblStockCode.Name = "LblStockCode"
        Me.LblStockCode.Size = New System.Drawing.Size(64, 13)
        Me.LblStockCode.TabIndex = 210
        Me.LblStockCode.Text = "LblStockCode"
        '
        'LblValCode
        '
        Me.LblValCode.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LblValCode.Appearance.Options.UseForeColor = True
        Me.LblValCode.Location = New System.Drawing.Point(494, 162)
        Me.LblValCode.Name = "LblValCode"
        Me.LblValCode.Size = New System.Drawing.Size(52, 13)
        Me.LblValCode.TabIndex = 211
        Me.LblValCode.Text = "LblValCode"
        '
        'txtStockCode
        '
        Me.txtStockCode.Enabled = False
        Me.txtStockCode.Location = New System.Drawing.Point(136, 235)
        Me.txtStockCode.Name = "txtStockCode"
        Me.txtStockCode.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtStockCode.Properties.MaxLength = 50
        Me.txtStockCode.Size = New System.Drawing.Size(193, 20)
        Me.txtStockCode.TabIndex = 10
        '
        'txtValCode
        '
        Me.txtValCode.Location = New System.Drawing.Point(612, 159)
        Me.txtValCode.Name = "txtValCode"
        Me.txtValCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtValCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtValCode.Properties.MaxLength = 50
        Me.txtValCode.Size = New System.Drawing.Size(259, 20)
        Me.txtValCode.TabIndex = 15
        ConditionValidationRule21.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule21.ErrorText = "This value is not valid"
        Me.dvpFXSwap.SetValidationRule(Me.txtValCode, ConditionValidationRule21)
        '
        'lblBuySell
        '
        Me.lblBuySell.Location = New System.Drawing.Point(18, 136)
        Me.lblBuySell.Name = "lblBuySell"
        Me.lblBuySell.Size = New System.Drawing.Size(44, 13)
        Me.lblBuySell.TabIndex = 206
        Me.lblBuySell.Text = "lblBuySell"
        '
        'cmbBuySell
        '
        Me.cmbBuySell.Location = New System.Drawing.Point(136, 133)
        Me.cmbBuySell.Name = "cmbBuySell"
        Me.cmbBuySell.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbBuySell.Properties.Appearance.Options.UseBackColor = True
        Me.cmbBuySell.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBuySell.Size = New System.Drawing.Size(141, 20)
        Me.cmbBuySell.TabIndex = 5
        ConditionValidationRule22.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule22.ErrorText = "This value is not valid"
        Me.dvpFXSwap.SetValidationRule(Me.cmbBuySell, ConditionValidationRule22)
        '
        'txtSwapCurr
        '
        Me.txtSwapCurr.EditValue = ""
        Me.txtSwapCurr.Enabled = False
        Me.txtSwapCurr.Location = New System.Drawing.Point(295, 159)
        Me.txtSwapCurr.Name = "txtSwapCurr"
        Me.txtSwapCurr.Properties.AllowFocused = False
        Me.txtSwapCurr.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSwapCurr.Properties.Appearance.Options.UseBackColor = True
        Me.txtSwapCurr.Properties.Mask.EditMask = "n0"
        Me.txtSwapCurr.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtSwapCurr.Size = New System.Drawing.Size(141, 20)
        Me.txtSwapCurr.TabIndex = 7
        '
        'lblCurrencyPair
        '
        Me.lblCurrencyPair.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblCurrencyPair.Appearance.Options.UseForeColor = True
        Me.lblCurrencyPair.Location = New System.Drawing.Point(18, 113)
        Me.lblCurrencyPair.Name = "lblCurrencyPair"
        Me.lblCurrencyPair.Size = New System.Drawing.Size(72, 13)
        Me.lblCurrencyPair.TabIndex = 165
        Me.lblCurrencyPair.Text = "lblCurrencyPair"
        '
        'cmbCurrencyPair
        '
        Me.cmbCurrencyPair.Location = New System.Drawing.Point(136, 110)
        Me.cmbCurrencyPair.Name = "cmbCurrencyPair"
        Me.cmbCurrencyPair.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCurrencyPair.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCurrencyPair.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close)})
        Me.cmbCurrencyPair.Properties.DropDownRows = 8
        Me.cmbCurrencyPair.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbCurrencyPair.Properties.HotTrackItems = False
        Me.cmbCurrencyPair.Properties.NullText = ""
        Me.cmbCurrencyPair.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCurrencyPair.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbCurrencyPair.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCurrencyPair.Size = New System.Drawing.Size(141, 20)
        Me.cmbCurrencyPair.TabIndex = 4
        ConditionValidationRule23.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule23.ErrorText = "This value is not valid"
        Me.dvpFXSwap.SetValidationRule(Me.cmbCurrencyPair, ConditionValidationRule23)
        '
        'lblCurrencyCode
        '
        Me.lblCurrencyCode.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblCurrencyCode.Appearance.Options.UseForeColor = True
        Me.lblCurrencyCode.Location = New System.Drawing.Point(18, 162)
        Me.lblCurrencyCode.Name = "lblCurrencyCode"
        Me.lblCurrencyCode.Size = New System.Drawing.Size(79, 13)
        Me.lblCurrencyCode.TabIndex = 164
        Me.lblCurrencyCode.Text = "lblCurrencyCode"
        '
        'lblRate
        '
        Me.lblRate.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblRate.Appearance.Options.UseForeColor = True
        Me.lblRate.Location = New System.Drawing.Point(18, 185)
        Me.lblRate.Name = "lblRate"
        Me.lblRate.Size = New System.Drawing.Size(33, 13)
        Me.lblRate.TabIndex = 163
        Me.lblRate.Text = "lblRate"
        '
        'cmbCurr
        '
        Me.cmbCurr.Location = New System.Drawing.Point(136, 158)
        Me.cmbCurr.Name = "cmbCurr"
        Me.cmbCurr.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCurr.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCurr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbCurr.Properties.DropDownRows = 8
        Me.cmbCurr.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbCurr.Properties.HotTrackItems = False
        Me.cmbCurr.Properties.NullText = ""
        Me.cmbCurr.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCurr.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbCurr.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCurr.Size = New System.Drawing.Size(141, 20)
        Me.cmbCurr.TabIndex = 6
        ConditionValidationRule24.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule24.ErrorText = "This value is not valid"
        Me.dvpFXSwap.SetValidationRule(Me.cmbCurr, ConditionValidationRule24)
        '
        'grpAllocation
        '
        Me.grpAllocation.Controls.Add(Me.gcFXSwap)
        Me.grpAllocation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpAllocation.Location = New System.Drawing.Point(0, 71)
        Me.grpAllocation.Name = "grpAllocation"
        Me.grpAllocation.Size = New System.Drawing.Size(1039, 177)
        Me.grpAllocation.TabIndex = 1
        Me.grpAllocation.Text = "grpAllocation"
        '
        'gcFXSwap
        '
        Me.gcFXSwap.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcFXSwap.Location = New System.Drawing.Point(2, 20)
        Me.gcFXSwap.MainView = Me.gvFXSwap
        Me.gcFXSwap.Name = "gcFXSwap"
        Me.gcFXSwap.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.cmbFundCode, Me.CalcBuyUnit})
        Me.gcFXSwap.Size = New System.Drawing.Size(1035, 155)
        Me.gcFXSwap.TabIndex = 22
        Me.gcFXSwap.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvFXSwap})
        '
        'gvFXSwap
        '
        Me.gvFXSwap.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.gbGeneral, Me.gbProceed, Me.gbUnit, Me.gridBand4})
        Me.gvFXSwap.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.gccFundCode, Me.gccSCNetProceed, Me.gccSwapNetProceed, Me.gccUFV, Me.gccSecondPrincipal, Me.gccVeto, Me.gccVetoErr})
        GridFormatRule2.Column = Me.gccVeto
        GridFormatRule2.ColumnApplyTo = Me.gccVetoErr
        GridFormatRule2.Name = "Format0"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.Red
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = False
        GridFormatRule2.Rule = FormatConditionRuleValue1
        Me.gvFXSwap.FormatRules.Add(GridFormatRule2)
        Me.gvFXSwap.GridControl = Me.gcFXSwap
        Me.gvFXSwap.Name = "gvFXSwap"
        Me.gvFXSwap.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvFXSwap.OptionsView.ColumnAutoWidth = False
        Me.gvFXSwap.OptionsView.ShowFooter = True
        Me.gvFXSwap.OptionsView.ShowGroupPanel = False
        '
        'gccFundCode
        '
        Me.gccFundCode.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccFundCode.AppearanceCell.Options.UseBackColor = True
        Me.gccFundCode.Caption = "gccFundCode"
        Me.gccFundCode.ColumnEdit = Me.cmbFundCode
        Me.gccFundCode.FieldName = "qFundCode"
        Me.gccFundCode.Name = "gccFundCode"
        Me.gccFundCode.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "qFundCode", "Total")})
        Me.gccFundCode.Visible = True
        '
        'cmbFundCode
        '
        Me.cmbFundCode.AutoHeight = False
        Me.cmbFundCode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFundCode.DisplayMember = "FundName"
        Me.cmbFundCode.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.NullText = ""
        Me.cmbFundCode.PopupFormMinSize = New System.Drawing.Size(230, 80)
        Me.cmbFundCode.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.ValueMember = "qFundCode"
        '
        'gccUFV
        '
        Me.gccUFV.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccUFV.AppearanceCell.Options.UseBackColor = True
        Me.gccUFV.Caption = "gccUFV"
        Me.gccUFV.ColumnEdit = Me.CalcBuyUnit
        Me.gccUFV.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccUFV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccUFV.FieldName = "UnitFaceValue"
        Me.gccUFV.Name = "gccUFV"
        Me.gccUFV.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "UnitFaceValue", "{0:n2}")})
        Me.gccUFV.Visible = True
        '
        'CalcBuyUnit
        '
        Me.CalcBuyUnit.AutoHeight = False
        Me.CalcBuyUnit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcBuyUnit.Name = "CalcBuyUnit"
        '
        'gccSecondPrincipal
        '
        Me.gccSecondPrincipal.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccSecondPrincipal.AppearanceCell.Options.UseBackColor = True
        Me.gccSecondPrincipal.Caption = "gccSecondPrincipal"
        Me.gccSecondPrincipal.ColumnEdit = Me.CalcBuyUnit
        Me.gccSecondPrincipal.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccSecondPrincipal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccSecondPrincipal.FieldName = "SecondPrincipal"
        Me.gccSecondPrincipal.Name = "gccSecondPrincipal"
        Me.gccSecondPrincipal.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SecondPrincipal", "{0:n2}")})
        Me.gccSecondPrincipal.Visible = True
        '
        'gccSCNetProceed
        '
        Me.gccSCNetProceed.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccSCNetProceed.AppearanceCell.Options.UseBackColor = True
        Me.gccSCNetProceed.Caption = "gccSCNetProceed"
        Me.gccSCNetProceed.ColumnEdit = Me.CalcBuyUnit
        Me.gccSCNetProceed.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccSCNetProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccSCNetProceed.FieldName = "SCNetProceed"
        Me.gccSCNetProceed.Name = "gccSCNetProceed"
        Me.gccSCNetProceed.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SCNetProceed", "{0:n2}")})
        Me.gccSCNetProceed.Visible = True
        '
        'gccSwapNetProceed
        '
        Me.gccSwapNetProceed.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccSwapNetProceed.AppearanceCell.Options.UseBackColor = True
        Me.gccSwapNetProceed.Caption = "gccSwapNetProceed"
        Me.gccSwapNetProceed.ColumnEdit = Me.CalcBuyUnit
        Me.gccSwapNetProceed.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccSwapNetProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccSwapNetProceed.FieldName = "SwapNetProceed"
        Me.gccSwapNetProceed.Name = "gccSwapNetProceed"
        Me.gccSwapNetProceed.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SwapNetProceed", "{0:n2}")})
        Me.gccSwapNetProceed.Visible = True
        '
        'sccFXSwap
        '
        Me.sccFXSwap.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sccFXSwap.Horizontal = False
        Me.sccFXSwap.Location = New System.Drawing.Point(0, 0)
        Me.sccFXSwap.Name = "sccFXSwap"
        '
        'sccFXSwap.Panel1
        '
        Me.sccFXSwap.Panel1.Controls.Add(Me.grpDetails)
        Me.sccFXSwap.Panel1.Text = "Panel1"
        '
        'sccFXSwap.Panel2
        '
        Me.sccFXSwap.Panel2.Controls.Add(Me.grpAllocation)
        Me.sccFXSwap.Panel2.Controls.Add(Me.panelButtons)
        Me.sccFXSwap.Panel2.Text = "Panel2"
        Me.sccFXSwap.Size = New System.Drawing.Size(1039, 525)
        Me.sccFXSwap.SplitterPosition = 272
        Me.sccFXSwap.TabIndex = 2
        Me.sccFXSwap.Text = "SplitContainerControl1"
        '
        'panelButtons
        '
        Me.panelButtons.Controls.Add(Me.btnRefresh)
        Me.panelButtons.Controls.Add(Me.LblInformation)
        Me.panelButtons.Controls.Add(Me.lblID)
        Me.panelButtons.Controls.Add(Me.LblStockApproval)
        Me.panelButtons.Controls.Add(Me.btnListHolding)
        Me.panelButtons.Controls.Add(Me.btnListTrn)
        Me.panelButtons.Controls.Add(Me.btnReverse)
        Me.panelButtons.Controls.Add(Me.btnSave)
        Me.panelButtons.Controls.Add(Me.btnClear)
        Me.panelButtons.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelButtons.Location = New System.Drawing.Point(0, 0)
        Me.panelButtons.Name = "panelButtons"
        Me.panelButtons.Size = New System.Drawing.Size(1039, 71)
        Me.panelButtons.TabIndex = 2
        '
        'btnRefresh
        '
        Me.btnRefresh.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnRefresh.ImageOptions.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Refresh_S
        Me.btnRefresh.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnRefresh.Location = New System.Drawing.Point(573, 2)
        Me.btnRefresh.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(49, 67)
        Me.btnRefresh.TabIndex = 180
        '
        'LblInformation
        '
        Me.LblInformation.Appearance.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblInformation.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.LblInformation.Appearance.Options.UseFont = True
        Me.LblInformation.Appearance.Options.UseForeColor = True
        Me.LblInformation.Location = New System.Drawing.Point(18, 14)
        Me.LblInformation.Name = "LblInformation"
        Me.LblInformation.Size = New System.Drawing.Size(84, 13)
        Me.LblInformation.TabIndex = 179
        Me.LblInformation.Text = "LblInformation"
        '
        'lblID
        '
        Me.lblID.Appearance.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblID.Appearance.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblID.Appearance.Options.UseFont = True
        Me.lblID.Appearance.Options.UseForeColor = True
        Me.lblID.Location = New System.Drawing.Point(18, 30)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(26, 13)
        Me.lblID.TabIndex = 178
        Me.lblID.Text = "lblID"
        '
        'LblStockApproval
        '
        Me.LblStockApproval.Appearance.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblStockApproval.Appearance.ForeColor = System.Drawing.Color.SteelBlue
        Me.LblStockApproval.Appearance.Options.UseFont = True
        Me.LblStockApproval.Appearance.Options.UseForeColor = True
        Me.LblStockApproval.Location = New System.Drawing.Point(18, 49)
        Me.LblStockApproval.Name = "LblStockApproval"
        Me.LblStockApproval.Size = New System.Drawing.Size(99, 13)
        Me.LblStockApproval.TabIndex = 177
        Me.LblStockApproval.Text = "LblStockApproval"
        '
        'btnListHolding
        '
        Me.btnListHolding.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnListHolding.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnListHolding.ImageOptions.Image = Global.ObreRo.My.Resources.Resources.List
        Me.btnListHolding.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnListHolding.Location = New System.Drawing.Point(622, 2)
        Me.btnListHolding.Name = "btnListHolding"
        Me.btnListHolding.Size = New System.Drawing.Size(83, 67)
        Me.btnListHolding.TabIndex = 17
        Me.btnListHolding.Text = "btnListHolding"
        '
        'btnListTrn
        '
        Me.btnListTrn.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnListTrn.ImageOptions.Image = Global.ObreRo.My.Resources.Resources.Issuer
        Me.btnListTrn.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnListTrn.Location = New System.Drawing.Point(705, 2)
        Me.btnListTrn.Name = "btnListTrn"
        Me.btnListTrn.Size = New System.Drawing.Size(83, 67)
        Me.btnListTrn.TabIndex = 18
        Me.btnListTrn.Text = "btnListTrn"
        '
        'btnReverse
        '
        Me.btnReverse.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnReverse.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnReverse.ImageOptions.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Reverse
        Me.btnReverse.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnReverse.Location = New System.Drawing.Point(788, 2)
        Me.btnReverse.Name = "btnReverse"
        Me.btnReverse.Size = New System.Drawing.Size(83, 67)
        Me.btnReverse.TabIndex = 19
        Me.btnReverse.Text = "btnReverse"
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.ImageOptions.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Save
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(871, 2)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(83, 67)
        Me.btnSave.TabIndex = 20
        Me.btnSave.Text = "btnSave"
        '
        'btnClear
        '
        Me.btnClear.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnClear.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnClear.ImageOptions.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Clear
        Me.btnClear.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnClear.Location = New System.Drawing.Point(954, 2)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(83, 67)
        Me.btnClear.TabIndex = 21
        Me.btnClear.Text = "btnClear"
        '
        'gbGeneral
        '
        Me.gbGeneral.AppearanceHeader.Options.UseTextOptions = True
        Me.gbGeneral.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gbGeneral.Caption = "gbGeneral"
        Me.gbGeneral.Columns.Add(Me.gccFundCode)
        Me.gbGeneral.Columns.Add(Me.gccVetoErr)
        Me.gbGeneral.Name = "gbGeneral"
        Me.gbGeneral.VisibleIndex = 0
        Me.gbGeneral.Width = 150
        '
        'gbProceed
        '
        Me.gbProceed.AppearanceHeader.Options.UseTextOptions = True
        Me.gbProceed.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gbProceed.Caption = "gbProceed"
        Me.gbProceed.Columns.Add(Me.gccSCNetProceed)
        Me.gbProceed.Columns.Add(Me.gccSwapNetProceed)
        Me.gbProceed.Name = "gbProceed"
        Me.gbProceed.VisibleIndex = 1
        Me.gbProceed.Width = 150
        '
        'gbUnit
        '
        Me.gbUnit.AppearanceHeader.Options.UseTextOptions = True
        Me.gbUnit.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gbUnit.Caption = "gbUnit"
        Me.gbUnit.Columns.Add(Me.gccUFV)
        Me.gbUnit.Columns.Add(Me.gccSecondPrincipal)
        Me.gbUnit.Name = "gbUnit"
        Me.gbUnit.VisibleIndex = 2
        Me.gbUnit.Width = 150
        '
        'gridBand4
        '
        Me.gridBand4.Caption = "gridBand4"
        Me.gridBand4.Name = "gridBand4"
        Me.gridBand4.Visible = False
        Me.gridBand4.VisibleIndex = -1
        '
        'UcRPFXSwap
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.sccFXSwap)
        Me.Name = "UcRPFXSwap"
        Me.Size = New System.Drawing.Size(1039, 525)
        CType(Me.grpDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDetails.ResumeLayout(False)
        Me.grpDetails.PerformLayout()
        CType(Me.txtMaturityRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTranType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCounterParty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdgSwapType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSettleDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDealDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDealDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAccDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpMaturityDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mmRemarks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtValCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBuySell.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSwapCurr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCurrencyPair.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCurr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpAllocation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpAllocation.ResumeLayout(False)
        CType(Me.gcFXSwap, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvFXSwap, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcBuyUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sccFXSwap, System.ComponentModel.ISupportInitialize).EndInit()
        Me.sccFXSwap.ResumeLayout(False)
        CType(Me.panelButtons, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelButtons.ResumeLayout(False)
        Me.panelButtons.PerformLayout()
        CType(Me.dvpFXSwap, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
