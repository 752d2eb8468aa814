Partial Class UcRPUniversalProductTran
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule8 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule9 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule10 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule11 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule12 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.gccLimit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccVeto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccVetoErr = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccUnits = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gbDateDetails = New DevExpress.XtraEditors.GroupControl()
        Me.lblTradeDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpSettleDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtpAccDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtpTradeDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblSettleDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpMaturityDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblMaturityDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblAccDate = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnReset = New DevExpress.XtraEditors.SimpleButton()
        Me.lblID = New DevExpress.XtraEditors.LabelControl()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.btnHolding = New DevExpress.XtraEditors.SimpleButton()
        Me.btnTrnList = New DevExpress.XtraEditors.SimpleButton()
        Me.btnReverse = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.gcUPT = New DevExpress.XtraGrid.GridControl()
        Me.gvUPT = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmbFundCode = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.gccGrossProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccExpenses = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.calcAmount = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.gccEventTrxID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccLimitFlag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccNAV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccExchgRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccThreshold = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmbRepresentative = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.calcYield = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.CalcIntReceived = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.gbCPDetails = New DevExpress.XtraEditors.GroupControl()
        Me.gcRemarks = New DevExpress.XtraEditors.GroupControl()
        Me.lblRemarks = New DevExpress.XtraEditors.LabelControl()
        Me.mmRemarks = New DevExpress.XtraEditors.MemoEdit()
        Me.gbOptional = New DevExpress.XtraEditors.GroupControl()
        Me.txtFrequency = New DevExpress.XtraEditors.TextEdit()
        Me.cmbExcelBasis = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.dtpNCD = New DevExpress.XtraEditors.DateEdit()
        Me.dtpLCD = New DevExpress.XtraEditors.DateEdit()
        Me.cmbPmtFormula = New FendarenControls.FendarenLookUpEdit()
        Me.dtpFirstPmtDate = New DevExpress.XtraEditors.DateEdit()
        Me.txtInterestRate = New DevExpress.XtraEditors.TextEdit()
        Me.lblFrequency = New DevExpress.XtraEditors.LabelControl()
        Me.lblPmtFormula = New DevExpress.XtraEditors.LabelControl()
        Me.lbl1stPmtDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblBasis = New DevExpress.XtraEditors.LabelControl()
        Me.lblLCD = New DevExpress.XtraEditors.LabelControl()
        Me.lblNCD = New DevExpress.XtraEditors.LabelControl()
        Me.lblCpnPmtRate = New DevExpress.XtraEditors.LabelControl()
        Me.gbAmtRate = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtProceed = New DevExpress.XtraEditors.TextEdit()
        Me.lblExpenses = New DevExpress.XtraEditors.LabelControl()
        Me.lblYield = New DevExpress.XtraEditors.LabelControl()
        Me.lblPrice = New DevExpress.XtraEditors.LabelControl()
        Me.txtYield = New DevExpress.XtraEditors.TextEdit()
        Me.txtExpenses = New DevExpress.XtraEditors.TextEdit()
        Me.txtCost = New DevExpress.XtraEditors.TextEdit()
        Me.txtUnit = New DevExpress.XtraEditors.TextEdit()
        Me.txtPrice = New DevExpress.XtraEditors.TextEdit()
        Me.lblUnits = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.gbCPSetting = New DevExpress.XtraEditors.GroupControl()
        Me.cmbTradeCP = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbRiskCP = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.gbInvDetails = New DevExpress.XtraEditors.GroupControl()
        Me.lblCurrency = New DevExpress.XtraEditors.LabelControl()
        Me.cmbCurrency = New FendarenControls.FendarenLookUpEdit()
        Me.lblAssetAccType = New DevExpress.XtraEditors.LabelControl()
        Me.cmbAssetAccType = New FendarenControls.FendarenLookUpEdit()
        Me.cmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.cmbTranType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkNew = New DevExpress.XtraEditors.CheckEdit()
        Me.mmStockName = New DevExpress.XtraEditors.MemoEdit()
        Me.cmbParcelAve = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblParcelAve = New DevExpress.XtraEditors.LabelControl()
        Me.cmbDerType = New FendarenControls.FendarenLookUpEdit()
        Me.lblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.cmbInvType = New FendarenControls.FendarenLookUpEdit()
        Me.lblStockName = New DevExpress.XtraEditors.LabelControl()
        Me.lblInvestmentType = New DevExpress.XtraEditors.LabelControl()
        Me.cmbValMethod = New FendarenControls.FendarenLookUpEdit()
        Me.lblValMethod = New DevExpress.XtraEditors.LabelControl()
        Me.lblProdClass = New DevExpress.XtraEditors.LabelControl()
        Me.lblTranType = New DevExpress.XtraEditors.LabelControl()
        Me.txtNewStockCode = New DevExpress.XtraEditors.TextEdit()
        Me.gbAllocation = New DevExpress.XtraEditors.GroupControl()
        Me.dvpGEN = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.gbDateDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbDateDetails.SuspendLayout()
        CType(Me.dtpSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSettleDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAccDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTradeDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpMaturityDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.gcUPT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvUPT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRepresentative, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcYield, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcIntReceived, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbCPDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbCPDetails.SuspendLayout()
        CType(Me.gcRemarks, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcRemarks.SuspendLayout()
        CType(Me.mmRemarks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbOptional, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbOptional.SuspendLayout()
        CType(Me.txtFrequency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbExcelBasis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpNCD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpNCD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpLCD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpLCD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPmtFormula.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFirstPmtDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFirstPmtDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInterestRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbAmtRate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbAmtRate.SuspendLayout()
        CType(Me.txtProceed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtYield.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtExpenses.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbCPSetting, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbCPSetting.SuspendLayout()
        CType(Me.cmbTradeCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRiskCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbInvDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbInvDetails.SuspendLayout()
        CType(Me.cmbCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbAssetAccType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTranType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNew.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mmStockName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbParcelAve.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbDerType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbInvType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbValMethod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNewStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbAllocation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbAllocation.SuspendLayout()
        CType(Me.dvpGEN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gccLimit
        '
        Me.gccLimit.Caption = "Max Limit"
        Me.gccLimit.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccLimit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccLimit.FieldName = "MaxLimitAdj"
        Me.gccLimit.MinWidth = 40
        Me.gccLimit.Name = "gccLimit"
        Me.gccLimit.OptionsColumn.AllowEdit = False
        Me.gccLimit.OptionsColumn.ReadOnly = True
        Me.gccLimit.Visible = True
        Me.gccLimit.VisibleIndex = 6
        Me.gccLimit.Width = 150
        '
        'gccVeto
        '
        Me.gccVeto.Caption = "gccVeto"
        Me.gccVeto.FieldName = "Veto"
        Me.gccVeto.MinWidth = 40
        Me.gccVeto.Name = "gccVeto"
        Me.gccVeto.OptionsColumn.AllowEdit = False
        Me.gccVeto.OptionsColumn.ReadOnly = True
        Me.gccVeto.Width = 150
        '
        'gccVetoErr
        '
        Me.gccVetoErr.Caption = "Veto"
        Me.gccVetoErr.FieldName = "VetoErr"
        Me.gccVetoErr.MinWidth = 40
        Me.gccVetoErr.Name = "gccVetoErr"
        Me.gccVetoErr.OptionsColumn.AllowEdit = False
        Me.gccVetoErr.OptionsColumn.ReadOnly = True
        Me.gccVetoErr.Visible = True
        Me.gccVetoErr.VisibleIndex = 5
        Me.gccVetoErr.Width = 150
        '
        'gccUnits
        '
        Me.gccUnits.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccUnits.AppearanceCell.Options.UseBackColor = True
        Me.gccUnits.Caption = "Units"
        Me.gccUnits.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccUnits.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccUnits.FieldName = "UnitFaceValue"
        Me.gccUnits.MinWidth = 40
        Me.gccUnits.Name = "gccUnits"
        Me.gccUnits.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "UnitFaceValue", "{0:n}")})
        Me.gccUnits.Visible = True
        Me.gccUnits.VisibleIndex = 1
        Me.gccUnits.Width = 150
        '
        'gbDateDetails
        '
        Me.gbDateDetails.Controls.Add(Me.lblTradeDate)
        Me.gbDateDetails.Controls.Add(Me.dtpSettleDate)
        Me.gbDateDetails.Controls.Add(Me.dtpAccDate)
        Me.gbDateDetails.Controls.Add(Me.dtpTradeDate)
        Me.gbDateDetails.Controls.Add(Me.lblSettleDate)
        Me.gbDateDetails.Controls.Add(Me.dtpMaturityDate)
        Me.gbDateDetails.Controls.Add(Me.lblMaturityDate)
        Me.gbDateDetails.Controls.Add(Me.lblAccDate)
        Me.gbDateDetails.Location = New System.Drawing.Point(632, 21)
        Me.gbDateDetails.Margin = New System.Windows.Forms.Padding(6)
        Me.gbDateDetails.Name = "gbDateDetails"
        Me.gbDateDetails.Size = New System.Drawing.Size(565, 248)
        Me.gbDateDetails.TabIndex = 12
        Me.gbDateDetails.Text = "Date Details"
        '
        'lblTradeDate
        '
        Me.lblTradeDate.Location = New System.Drawing.Point(46, 67)
        Me.lblTradeDate.Margin = New System.Windows.Forms.Padding(6)
        Me.lblTradeDate.Name = "lblTradeDate"
        Me.lblTradeDate.Size = New System.Drawing.Size(111, 25)
        Me.lblTradeDate.TabIndex = 110
        Me.lblTradeDate.Text = "Trade Date:"
        '
        'dtpSettleDate
        '
        Me.dtpSettleDate.EditValue = Nothing
        Me.dtpSettleDate.Location = New System.Drawing.Point(263, 151)
        Me.dtpSettleDate.Margin = New System.Windows.Forms.Padding(6)
        Me.dtpSettleDate.Name = "dtpSettleDate"
        Me.dtpSettleDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpSettleDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpSettleDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpSettleDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpSettleDate.Size = New System.Drawing.Size(256, 40)
        Me.dtpSettleDate.TabIndex = 14
        '
        'dtpAccDate
        '
        Me.dtpAccDate.EditValue = Nothing
        Me.dtpAccDate.Location = New System.Drawing.Point(263, 107)
        Me.dtpAccDate.Margin = New System.Windows.Forms.Padding(6)
        Me.dtpAccDate.Name = "dtpAccDate"
        Me.dtpAccDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpAccDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpAccDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpAccDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpAccDate.Size = New System.Drawing.Size(256, 40)
        Me.dtpAccDate.TabIndex = 13
        '
        'dtpTradeDate
        '
        Me.dtpTradeDate.EditValue = Nothing
        Me.dtpTradeDate.Location = New System.Drawing.Point(263, 65)
        Me.dtpTradeDate.Margin = New System.Windows.Forms.Padding(6)
        Me.dtpTradeDate.Name = "dtpTradeDate"
        Me.dtpTradeDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpTradeDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpTradeDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpTradeDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpTradeDate.Size = New System.Drawing.Size(256, 40)
        Me.dtpTradeDate.TabIndex = 12
        '
        'lblSettleDate
        '
        Me.lblSettleDate.Location = New System.Drawing.Point(46, 154)
        Me.lblSettleDate.Margin = New System.Windows.Forms.Padding(6)
        Me.lblSettleDate.Name = "lblSettleDate"
        Me.lblSettleDate.Size = New System.Drawing.Size(110, 25)
        Me.lblSettleDate.TabIndex = 151
        Me.lblSettleDate.Text = "Settle Date:"
        '
        'dtpMaturityDate
        '
        Me.dtpMaturityDate.AllowDrop = True
        Me.dtpMaturityDate.EditValue = Nothing
        Me.dtpMaturityDate.Location = New System.Drawing.Point(263, 195)
        Me.dtpMaturityDate.Margin = New System.Windows.Forms.Padding(6)
        Me.dtpMaturityDate.Name = "dtpMaturityDate"
        Me.dtpMaturityDate.Properties.AllowFocused = False
        Me.dtpMaturityDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpMaturityDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpMaturityDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpMaturityDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpMaturityDate.Size = New System.Drawing.Size(256, 40)
        Me.dtpMaturityDate.TabIndex = 15
        '
        'lblMaturityDate
        '
        Me.lblMaturityDate.Location = New System.Drawing.Point(46, 198)
        Me.lblMaturityDate.Margin = New System.Windows.Forms.Padding(6)
        Me.lblMaturityDate.Name = "lblMaturityDate"
        Me.lblMaturityDate.Size = New System.Drawing.Size(133, 25)
        Me.lblMaturityDate.TabIndex = 111
        Me.lblMaturityDate.Text = "Maturity Date:"
        '
        'lblAccDate
        '
        Me.lblAccDate.Location = New System.Drawing.Point(46, 110)
        Me.lblAccDate.Margin = New System.Windows.Forms.Padding(6)
        Me.lblAccDate.Name = "lblAccDate"
        Me.lblAccDate.Size = New System.Drawing.Size(161, 25)
        Me.lblAccDate.TabIndex = 136
        Me.lblAccDate.Text = "Accounting Date:"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.btnReset)
        Me.PanelControl1.Controls.Add(Me.lblID)
        Me.PanelControl1.Controls.Add(Me.btnRefresh)
        Me.PanelControl1.Controls.Add(Me.btnHolding)
        Me.PanelControl1.Controls.Add(Me.btnTrnList)
        Me.PanelControl1.Controls.Add(Me.btnReverse)
        Me.PanelControl1.Controls.Add(Me.btnSave)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 950)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(6)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(2269, 115)
        Me.PanelControl1.TabIndex = 36
        '
        'btnReset
        '
        Me.btnReset.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnReset.ImageOptions.Image = My.Resources.Resources.Fendaren_Clear
        Me.btnReset.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnReset.Location = New System.Drawing.Point(1270, 3)
        Me.btnReset.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(166, 109)
        Me.btnReset.TabIndex = 33
        Me.btnReset.Text = "Reset"
        '
        'lblID
        '
        Me.lblID.Appearance.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblID.Appearance.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblID.Appearance.Options.UseFont = True
        Me.lblID.Appearance.Options.UseForeColor = True
        Me.lblID.Location = New System.Drawing.Point(38, 39)
        Me.lblID.Margin = New System.Windows.Forms.Padding(6)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(51, 25)
        Me.lblID.TabIndex = 173
        Me.lblID.Text = "lblID"
        '
        'btnRefresh
        '
        Me.btnRefresh.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnRefresh.ImageOptions.Image = My.Resources.Resources.Fendaren_Refresh_S
        Me.btnRefresh.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnRefresh.Location = New System.Drawing.Point(1436, 3)
        Me.btnRefresh.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(166, 109)
        Me.btnRefresh.TabIndex = 34
        Me.btnRefresh.Text = "Refresh"
        '
        'btnHolding
        '
        Me.btnHolding.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnHolding.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnHolding.ImageOptions.Image = My.Resources.Resources.Fendaren_Icon_Instruction
        Me.btnHolding.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnHolding.Location = New System.Drawing.Point(1602, 3)
        Me.btnHolding.Margin = New System.Windows.Forms.Padding(6)
        Me.btnHolding.Name = "btnHolding"
        Me.btnHolding.Size = New System.Drawing.Size(166, 109)
        Me.btnHolding.TabIndex = 35
        Me.btnHolding.Text = "Holding"
        '
        'btnTrnList
        '
        Me.btnTrnList.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnTrnList.ImageOptions.Image = My.Resources.Resources.Fendaren_Icon_List
        Me.btnTrnList.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnTrnList.Location = New System.Drawing.Point(1768, 3)
        Me.btnTrnList.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.btnTrnList.Name = "btnTrnList"
        Me.btnTrnList.Size = New System.Drawing.Size(166, 109)
        Me.btnTrnList.TabIndex = 174
        Me.btnTrnList.Text = "Tran. List"
        '
        'btnReverse
        '
        Me.btnReverse.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnReverse.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnReverse.ImageOptions.Image = My.Resources.Resources.Refresh
        Me.btnReverse.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnReverse.Location = New System.Drawing.Point(1934, 3)
        Me.btnReverse.Margin = New System.Windows.Forms.Padding(6)
        Me.btnReverse.Name = "btnReverse"
        Me.btnReverse.Size = New System.Drawing.Size(166, 109)
        Me.btnReverse.TabIndex = 175
        Me.btnReverse.Text = "Reverse"
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.ImageOptions.Image = My.Resources.Resources.Fendaren_Save
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSave.Location = New System.Drawing.Point(2100, 3)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(6)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(166, 109)
        Me.btnSave.TabIndex = 36
        Me.btnSave.Text = "Save"
        '
        'gcUPT
        '
        Me.gcUPT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcUPT.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(6)
        Me.gcUPT.Location = New System.Drawing.Point(3, 45)
        Me.gcUPT.MainView = Me.gvUPT
        Me.gcUPT.Margin = New System.Windows.Forms.Padding(6)
        Me.gcUPT.Name = "gcUPT"
        Me.gcUPT.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.cmbFundCode, Me.cmbRepresentative, Me.calcAmount, Me.calcYield, Me.CalcIntReceived})
        Me.gcUPT.Size = New System.Drawing.Size(2263, 382)
        Me.gcUPT.TabIndex = 32
        Me.gcUPT.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvUPT})
        '
        'gvUPT
        '
        Me.gvUPT.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccFundCode, Me.gccUnits, Me.gccGrossProceed, Me.gccExpenses, Me.gccAmount, Me.gccVeto, Me.gccVetoErr, Me.gccLimit, Me.gccEventTrxID, Me.gccLimitFlag, Me.gccNAV, Me.gccExchgRate, Me.gccThreshold})
        Me.gvUPT.DetailHeight = 673
        Me.gvUPT.FixedLineWidth = 4
        GridFormatRule1.Column = Me.gccVeto
        GridFormatRule1.ColumnApplyTo = Me.gccVetoErr
        GridFormatRule1.Name = "Format3"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.Red
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = False
        GridFormatRule1.Rule = FormatConditionRuleValue1
        Me.gvUPT.FormatRules.Add(GridFormatRule1)
        Me.gvUPT.GridControl = Me.gcUPT
        Me.gvUPT.Name = "gvUPT"
        Me.gvUPT.OptionsCustomization.AllowSort = False
        Me.gvUPT.OptionsNavigation.EnterMoveNextColumn = True
        Me.gvUPT.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvUPT.OptionsView.ColumnAutoWidth = False
        Me.gvUPT.OptionsView.ShowFooter = True
        Me.gvUPT.OptionsView.ShowGroupPanel = False
        '
        'gccFundCode
        '
        Me.gccFundCode.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccFundCode.AppearanceCell.Options.UseBackColor = True
        Me.gccFundCode.Caption = "Fund Code"
        Me.gccFundCode.ColumnEdit = Me.cmbFundCode
        Me.gccFundCode.FieldName = "qFundCode"
        Me.gccFundCode.MinWidth = 40
        Me.gccFundCode.Name = "gccFundCode"
        Me.gccFundCode.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "qFundCode", "Total")})
        Me.gccFundCode.Visible = True
        Me.gccFundCode.VisibleIndex = 0
        Me.gccFundCode.Width = 150
        '
        'cmbFundCode
        '
        Me.cmbFundCode.AutoHeight = False
        Me.cmbFundCode.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFit
        Me.cmbFundCode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFundCode.DisplayMember = "FundName"
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.NullText = ""
        Me.cmbFundCode.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.ValueMember = "qFundCode"
        '
        'gccGrossProceed
        '
        Me.gccGrossProceed.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccGrossProceed.AppearanceCell.Options.UseBackColor = True
        Me.gccGrossProceed.Caption = "Gross Proceed"
        Me.gccGrossProceed.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccGrossProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccGrossProceed.FieldName = "GrossProceed"
        Me.gccGrossProceed.MinWidth = 40
        Me.gccGrossProceed.Name = "gccGrossProceed"
        Me.gccGrossProceed.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "GrossProceed", "{0:n}")})
        Me.gccGrossProceed.Visible = True
        Me.gccGrossProceed.VisibleIndex = 2
        Me.gccGrossProceed.Width = 150
        '
        'gccExpenses
        '
        Me.gccExpenses.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccExpenses.AppearanceCell.Options.UseBackColor = True
        Me.gccExpenses.Caption = "Expenses"
        Me.gccExpenses.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccExpenses.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccExpenses.FieldName = "Expenses"
        Me.gccExpenses.MinWidth = 40
        Me.gccExpenses.Name = "gccExpenses"
        Me.gccExpenses.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Expenses", "{0:n}")})
        Me.gccExpenses.Visible = True
        Me.gccExpenses.VisibleIndex = 3
        Me.gccExpenses.Width = 150
        '
        'gccAmount
        '
        Me.gccAmount.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccAmount.AppearanceCell.Options.UseBackColor = True
        Me.gccAmount.Caption = "Net Proceed"
        Me.gccAmount.ColumnEdit = Me.calcAmount
        Me.gccAmount.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccAmount.FieldName = "NetProceed"
        Me.gccAmount.MinWidth = 40
        Me.gccAmount.Name = "gccAmount"
        Me.gccAmount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "NetProceed", "{0:n}")})
        Me.gccAmount.Visible = True
        Me.gccAmount.VisibleIndex = 4
        Me.gccAmount.Width = 150
        '
        'calcAmount
        '
        Me.calcAmount.AutoHeight = False
        Me.calcAmount.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcAmount.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcAmount.EditFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcAmount.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcAmount.Mask.EditMask = "n2"
        Me.calcAmount.Name = "calcAmount"
        '
        'gccEventTrxID
        '
        Me.gccEventTrxID.Caption = "Event ID"
        Me.gccEventTrxID.FieldName = "qEventTrxID"
        Me.gccEventTrxID.MinWidth = 40
        Me.gccEventTrxID.Name = "gccEventTrxID"
        Me.gccEventTrxID.OptionsColumn.AllowEdit = False
        Me.gccEventTrxID.OptionsColumn.ReadOnly = True
        Me.gccEventTrxID.Width = 150
        '
        'gccLimitFlag
        '
        Me.gccLimitFlag.Caption = "Limit Flag"
        Me.gccLimitFlag.FieldName = "LimitFlag"
        Me.gccLimitFlag.MinWidth = 40
        Me.gccLimitFlag.Name = "gccLimitFlag"
        Me.gccLimitFlag.OptionsColumn.AllowEdit = False
        Me.gccLimitFlag.OptionsColumn.ReadOnly = True
        Me.gccLimitFlag.Width = 150
        '
        'gccNAV
        '
        Me.gccNAV.Caption = "NAV"
        Me.gccNAV.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccNAV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccNAV.FieldName = "NAV"
        Me.gccNAV.MinWidth = 40
        Me.gccNAV.Name = "gccNAV"
        Me.gccNAV.OptionsColumn.AllowEdit = False
        Me.gccNAV.OptionsColumn.ReadOnly = True
        Me.gccNAV.Visible = True
        Me.gccNAV.VisibleIndex = 7
        Me.gccNAV.Width = 150
        '
        'gccExchgRate
        '
        Me.gccExchgRate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccExchgRate.AppearanceCell.Options.UseBackColor = True
        Me.gccExchgRate.Caption = "Exchange Rate"
        Me.gccExchgRate.FieldName = "ExchangeRate"
        Me.gccExchgRate.MinWidth = 40
        Me.gccExchgRate.Name = "gccExchgRate"
        Me.gccExchgRate.Visible = True
        Me.gccExchgRate.VisibleIndex = 8
        Me.gccExchgRate.Width = 150
        '
        'gccThreshold
        '
        Me.gccThreshold.Caption = "Threshold"
        Me.gccThreshold.FieldName = "Threshold"
        Me.gccThreshold.MinWidth = 40
        Me.gccThreshold.Name = "gccThreshold"
        Me.gccThreshold.Width = 150
        '
        'cmbRepresentative
        '
        Me.cmbRepresentative.AutoHeight = False
        Me.cmbRepresentative.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbRepresentative.Name = "cmbRepresentative"
        Me.cmbRepresentative.NullText = ""
        '
        'calcYield
        '
        Me.calcYield.AutoHeight = False
        Me.calcYield.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcYield.DisplayFormat.FormatString = "#,##0.0000%;(#,##0.0000)%;0.00%"
        Me.calcYield.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcYield.Mask.EditMask = "p6"
        Me.calcYield.Name = "calcYield"
        '
        'CalcIntReceived
        '
        Me.CalcIntReceived.AutoHeight = False
        Me.CalcIntReceived.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcIntReceived.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.CalcIntReceived.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcIntReceived.EditFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.CalcIntReceived.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcIntReceived.Mask.EditMask = "n2"
        Me.CalcIntReceived.Name = "CalcIntReceived"
        '
        'gbCPDetails
        '
        Me.gbCPDetails.Controls.Add(Me.gcRemarks)
        Me.gbCPDetails.Controls.Add(Me.gbOptional)
        Me.gbCPDetails.Controls.Add(Me.gbAmtRate)
        Me.gbCPDetails.Controls.Add(Me.gbCPSetting)
        Me.gbCPDetails.Controls.Add(Me.gbInvDetails)
        Me.gbCPDetails.Controls.Add(Me.gbDateDetails)
        Me.gbCPDetails.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbCPDetails.Location = New System.Drawing.Point(0, 0)
        Me.gbCPDetails.Name = "gbCPDetails"
        Me.gbCPDetails.ShowCaption = False
        Me.gbCPDetails.Size = New System.Drawing.Size(2269, 520)
        Me.gbCPDetails.TabIndex = 41
        Me.gbCPDetails.Text = "Universal Product Transaction"
        '
        'gcRemarks
        '
        Me.gcRemarks.Controls.Add(Me.lblRemarks)
        Me.gcRemarks.Controls.Add(Me.mmRemarks)
        Me.gcRemarks.Location = New System.Drawing.Point(1209, 402)
        Me.gcRemarks.Margin = New System.Windows.Forms.Padding(6)
        Me.gcRemarks.Name = "gcRemarks"
        Me.gcRemarks.Size = New System.Drawing.Size(1051, 109)
        Me.gcRemarks.TabIndex = 224
        Me.gcRemarks.Text = "Remarks"
        '
        'lblRemarks
        '
        Me.lblRemarks.Location = New System.Drawing.Point(52, 54)
        Me.lblRemarks.Margin = New System.Windows.Forms.Padding(6)
        Me.lblRemarks.Name = "lblRemarks"
        Me.lblRemarks.Size = New System.Drawing.Size(87, 25)
        Me.lblRemarks.TabIndex = 164
        Me.lblRemarks.Text = "Remarks:"
        '
        'mmRemarks
        '
        Me.mmRemarks.Location = New System.Drawing.Point(198, 51)
        Me.mmRemarks.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.mmRemarks.Name = "mmRemarks"
        Me.mmRemarks.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.mmRemarks.Properties.Appearance.Options.UseBackColor = True
        Me.mmRemarks.Size = New System.Drawing.Size(801, 40)
        Me.mmRemarks.TabIndex = 31
        '
        'gbOptional
        '
        Me.gbOptional.Controls.Add(Me.txtFrequency)
        Me.gbOptional.Controls.Add(Me.cmbExcelBasis)
        Me.gbOptional.Controls.Add(Me.dtpNCD)
        Me.gbOptional.Controls.Add(Me.dtpLCD)
        Me.gbOptional.Controls.Add(Me.cmbPmtFormula)
        Me.gbOptional.Controls.Add(Me.dtpFirstPmtDate)
        Me.gbOptional.Controls.Add(Me.txtInterestRate)
        Me.gbOptional.Controls.Add(Me.lblFrequency)
        Me.gbOptional.Controls.Add(Me.lblPmtFormula)
        Me.gbOptional.Controls.Add(Me.lbl1stPmtDate)
        Me.gbOptional.Controls.Add(Me.lblBasis)
        Me.gbOptional.Controls.Add(Me.lblLCD)
        Me.gbOptional.Controls.Add(Me.lblNCD)
        Me.gbOptional.Controls.Add(Me.lblCpnPmtRate)
        Me.gbOptional.Location = New System.Drawing.Point(1705, 21)
        Me.gbOptional.Margin = New System.Windows.Forms.Padding(6)
        Me.gbOptional.Name = "gbOptional"
        Me.gbOptional.Size = New System.Drawing.Size(550, 378)
        Me.gbOptional.TabIndex = 154
        Me.gbOptional.Text = "Optional"
        '
        'txtFrequency
        '
        Me.txtFrequency.EditValue = ""
        Me.txtFrequency.Location = New System.Drawing.Point(247, 150)
        Me.txtFrequency.Margin = New System.Windows.Forms.Padding(6)
        Me.txtFrequency.Name = "txtFrequency"
        Me.txtFrequency.Properties.AllowFocused = False
        Me.txtFrequency.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtFrequency.Properties.Appearance.Options.UseBackColor = True
        Me.txtFrequency.Properties.Mask.EditMask = "n0"
        Me.txtFrequency.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtFrequency.Size = New System.Drawing.Size(256, 40)
        Me.txtFrequency.TabIndex = 26
        '
        'cmbExcelBasis
        '
        Me.cmbExcelBasis.Location = New System.Drawing.Point(247, 65)
        Me.cmbExcelBasis.Margin = New System.Windows.Forms.Padding(6)
        Me.cmbExcelBasis.Name = "cmbExcelBasis"
        Me.cmbExcelBasis.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbExcelBasis.Properties.Appearance.Options.UseBackColor = True
        Me.cmbExcelBasis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbExcelBasis.Properties.Items.AddRange(New Object() {"0 - 30 / 360 US (NASD)", "1 - Actual / Actual", "2 - Actual / 360", "3 - Actual / 365", "4 - 30 / 360 Euro"})
        Me.cmbExcelBasis.Size = New System.Drawing.Size(256, 40)
        Me.cmbExcelBasis.TabIndex = 24
        '
        'dtpNCD
        '
        Me.dtpNCD.EditValue = Nothing
        Me.dtpNCD.Location = New System.Drawing.Point(247, 236)
        Me.dtpNCD.Margin = New System.Windows.Forms.Padding(6)
        Me.dtpNCD.Name = "dtpNCD"
        Me.dtpNCD.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtpNCD.Properties.Appearance.Options.UseBackColor = True
        Me.dtpNCD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpNCD.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpNCD.Size = New System.Drawing.Size(256, 40)
        Me.dtpNCD.TabIndex = 28
        '
        'dtpLCD
        '
        Me.dtpLCD.EditValue = Nothing
        Me.dtpLCD.Location = New System.Drawing.Point(247, 193)
        Me.dtpLCD.Margin = New System.Windows.Forms.Padding(6)
        Me.dtpLCD.Name = "dtpLCD"
        Me.dtpLCD.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtpLCD.Properties.Appearance.Options.UseBackColor = True
        Me.dtpLCD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpLCD.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpLCD.Size = New System.Drawing.Size(256, 40)
        Me.dtpLCD.TabIndex = 27
        '
        'cmbPmtFormula
        '
        Me.cmbPmtFormula.Location = New System.Drawing.Point(247, 328)
        Me.cmbPmtFormula.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.cmbPmtFormula.Name = "cmbPmtFormula"
        Me.cmbPmtFormula.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbPmtFormula.Properties.Appearance.Options.UseBackColor = True
        Me.cmbPmtFormula.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbPmtFormula.Properties.DropDownRows = 8
        Me.cmbPmtFormula.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbPmtFormula.Properties.HotTrackItems = False
        Me.cmbPmtFormula.Properties.NullText = ""
        Me.cmbPmtFormula.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbPmtFormula.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbPmtFormula.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbPmtFormula.Size = New System.Drawing.Size(256, 40)
        Me.cmbPmtFormula.TabIndex = 30
        '
        'dtpFirstPmtDate
        '
        Me.dtpFirstPmtDate.EditValue = Nothing
        Me.dtpFirstPmtDate.Location = New System.Drawing.Point(247, 283)
        Me.dtpFirstPmtDate.Margin = New System.Windows.Forms.Padding(6)
        Me.dtpFirstPmtDate.Name = "dtpFirstPmtDate"
        Me.dtpFirstPmtDate.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtpFirstPmtDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpFirstPmtDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFirstPmtDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpFirstPmtDate.Size = New System.Drawing.Size(256, 40)
        Me.dtpFirstPmtDate.TabIndex = 29
        '
        'txtInterestRate
        '
        Me.txtInterestRate.Location = New System.Drawing.Point(247, 107)
        Me.txtInterestRate.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.txtInterestRate.Name = "txtInterestRate"
        Me.txtInterestRate.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtInterestRate.Properties.Appearance.Options.UseBackColor = True
        Me.txtInterestRate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtInterestRate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtInterestRate.Properties.Mask.EditMask = "p8"
        Me.txtInterestRate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtInterestRate.Size = New System.Drawing.Size(256, 40)
        Me.txtInterestRate.TabIndex = 25
        '
        'lblFrequency
        '
        Me.lblFrequency.Location = New System.Drawing.Point(46, 157)
        Me.lblFrequency.Margin = New System.Windows.Forms.Padding(6)
        Me.lblFrequency.Name = "lblFrequency"
        Me.lblFrequency.Size = New System.Drawing.Size(104, 25)
        Me.lblFrequency.TabIndex = 144
        Me.lblFrequency.Text = "Frequency:"
        '
        'lblPmtFormula
        '
        Me.lblPmtFormula.Location = New System.Drawing.Point(46, 336)
        Me.lblPmtFormula.Margin = New System.Windows.Forms.Padding(6)
        Me.lblPmtFormula.Name = "lblPmtFormula"
        Me.lblPmtFormula.Size = New System.Drawing.Size(171, 25)
        Me.lblPmtFormula.TabIndex = 146
        Me.lblPmtFormula.Text = "Payment Formula:"
        '
        'lbl1stPmtDate
        '
        Me.lbl1stPmtDate.Location = New System.Drawing.Point(46, 290)
        Me.lbl1stPmtDate.Margin = New System.Windows.Forms.Padding(6)
        Me.lbl1stPmtDate.Name = "lbl1stPmtDate"
        Me.lbl1stPmtDate.Size = New System.Drawing.Size(172, 25)
        Me.lbl1stPmtDate.TabIndex = 145
        Me.lbl1stPmtDate.Text = "1st Payment Date:"
        '
        'lblBasis
        '
        Me.lblBasis.Location = New System.Drawing.Point(46, 72)
        Me.lblBasis.Margin = New System.Windows.Forms.Padding(6)
        Me.lblBasis.Name = "lblBasis"
        Me.lblBasis.Size = New System.Drawing.Size(158, 25)
        Me.lblBasis.TabIndex = 142
        Me.lblBasis.Text = "Day Count Basis:"
        '
        'lblLCD
        '
        Me.lblLCD.Location = New System.Drawing.Point(46, 200)
        Me.lblLCD.Margin = New System.Windows.Forms.Padding(6)
        Me.lblLCD.Name = "lblLCD"
        Me.lblLCD.Size = New System.Drawing.Size(44, 25)
        Me.lblLCD.TabIndex = 110
        Me.lblLCD.Text = "LCD:"
        '
        'lblNCD
        '
        Me.lblNCD.Location = New System.Drawing.Point(46, 243)
        Me.lblNCD.Margin = New System.Windows.Forms.Padding(6)
        Me.lblNCD.Name = "lblNCD"
        Me.lblNCD.Size = New System.Drawing.Size(48, 25)
        Me.lblNCD.TabIndex = 136
        Me.lblNCD.Text = "NCD:"
        '
        'lblCpnPmtRate
        '
        Me.lblCpnPmtRate.Location = New System.Drawing.Point(46, 115)
        Me.lblCpnPmtRate.Margin = New System.Windows.Forms.Padding(6)
        Me.lblCpnPmtRate.Name = "lblCpnPmtRate"
        Me.lblCpnPmtRate.Size = New System.Drawing.Size(129, 25)
        Me.lblCpnPmtRate.TabIndex = 143
        Me.lblCpnPmtRate.Text = "Interest Rate:"
        '
        'gbAmtRate
        '
        Me.gbAmtRate.Controls.Add(Me.LabelControl2)
        Me.gbAmtRate.Controls.Add(Me.txtProceed)
        Me.gbAmtRate.Controls.Add(Me.lblExpenses)
        Me.gbAmtRate.Controls.Add(Me.lblYield)
        Me.gbAmtRate.Controls.Add(Me.lblPrice)
        Me.gbAmtRate.Controls.Add(Me.txtYield)
        Me.gbAmtRate.Controls.Add(Me.txtExpenses)
        Me.gbAmtRate.Controls.Add(Me.txtCost)
        Me.gbAmtRate.Controls.Add(Me.txtUnit)
        Me.gbAmtRate.Controls.Add(Me.txtPrice)
        Me.gbAmtRate.Controls.Add(Me.lblUnits)
        Me.gbAmtRate.Controls.Add(Me.LabelControl3)
        Me.gbAmtRate.Location = New System.Drawing.Point(1209, 21)
        Me.gbAmtRate.Margin = New System.Windows.Forms.Padding(6)
        Me.gbAmtRate.Name = "gbAmtRate"
        Me.gbAmtRate.Size = New System.Drawing.Size(484, 378)
        Me.gbAmtRate.TabIndex = 153
        Me.gbAmtRate.Text = "Amount|Yield"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(46, 251)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(6)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(82, 25)
        Me.LabelControl2.TabIndex = 146
        Me.LabelControl2.Text = "Proceed:"
        '
        'txtProceed
        '
        Me.txtProceed.Location = New System.Drawing.Point(198, 241)
        Me.txtProceed.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.txtProceed.Name = "txtProceed"
        Me.txtProceed.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtProceed.Properties.Appearance.Options.UseBackColor = True
        Me.txtProceed.Properties.DisplayFormat.FormatString = "n2"
        Me.txtProceed.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtProceed.Properties.EditFormat.FormatString = "n2"
        Me.txtProceed.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtProceed.Properties.Mask.EditMask = "n2"
        Me.txtProceed.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtProceed.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtProceed.Size = New System.Drawing.Size(256, 40)
        Me.txtProceed.TabIndex = 22
        '
        'lblExpenses
        '
        Me.lblExpenses.Location = New System.Drawing.Point(46, 208)
        Me.lblExpenses.Margin = New System.Windows.Forms.Padding(6)
        Me.lblExpenses.Name = "lblExpenses"
        Me.lblExpenses.Size = New System.Drawing.Size(93, 25)
        Me.lblExpenses.TabIndex = 144
        Me.lblExpenses.Text = "Expenses:"
        '
        'lblYield
        '
        Me.lblYield.Location = New System.Drawing.Point(46, 292)
        Me.lblYield.Margin = New System.Windows.Forms.Padding(6)
        Me.lblYield.Name = "lblYield"
        Me.lblYield.Size = New System.Drawing.Size(52, 25)
        Me.lblYield.TabIndex = 143
        Me.lblYield.Text = "Yield:"
        '
        'lblPrice
        '
        Me.lblPrice.Location = New System.Drawing.Point(45, 116)
        Me.lblPrice.Margin = New System.Windows.Forms.Padding(6)
        Me.lblPrice.Name = "lblPrice"
        Me.lblPrice.Size = New System.Drawing.Size(53, 25)
        Me.lblPrice.TabIndex = 142
        Me.lblPrice.Text = "Price:"
        '
        'txtYield
        '
        Me.txtYield.Location = New System.Drawing.Point(198, 285)
        Me.txtYield.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.txtYield.Name = "txtYield"
        Me.txtYield.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtYield.Properties.Appearance.Options.UseBackColor = True
        Me.txtYield.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtYield.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtYield.Properties.Mask.EditMask = "p8"
        Me.txtYield.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtYield.Size = New System.Drawing.Size(256, 40)
        Me.txtYield.TabIndex = 23
        '
        'txtExpenses
        '
        Me.txtExpenses.Location = New System.Drawing.Point(198, 197)
        Me.txtExpenses.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.txtExpenses.Name = "txtExpenses"
        Me.txtExpenses.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtExpenses.Properties.Appearance.Options.UseBackColor = True
        Me.txtExpenses.Properties.DisplayFormat.FormatString = "n2"
        Me.txtExpenses.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtExpenses.Properties.EditFormat.FormatString = "n2"
        Me.txtExpenses.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtExpenses.Properties.Mask.EditMask = "n2"
        Me.txtExpenses.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtExpenses.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtExpenses.Size = New System.Drawing.Size(256, 40)
        Me.txtExpenses.TabIndex = 21
        '
        'txtCost
        '
        Me.txtCost.Location = New System.Drawing.Point(198, 152)
        Me.txtCost.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.txtCost.Name = "txtCost"
        Me.txtCost.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtCost.Properties.Appearance.Options.UseBackColor = True
        Me.txtCost.Properties.DisplayFormat.FormatString = "n2"
        Me.txtCost.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCost.Properties.EditFormat.FormatString = "n2"
        Me.txtCost.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCost.Properties.Mask.EditMask = "n2"
        Me.txtCost.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtCost.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtCost.Size = New System.Drawing.Size(256, 40)
        Me.txtCost.TabIndex = 20
        '
        'txtUnit
        '
        Me.txtUnit.Location = New System.Drawing.Point(198, 64)
        Me.txtUnit.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.txtUnit.Name = "txtUnit"
        Me.txtUnit.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtUnit.Properties.Appearance.Options.UseBackColor = True
        Me.txtUnit.Properties.DisplayFormat.FormatString = "n4"
        Me.txtUnit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtUnit.Properties.EditFormat.FormatString = "n4"
        Me.txtUnit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtUnit.Properties.Mask.EditMask = "n4"
        Me.txtUnit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtUnit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtUnit.Size = New System.Drawing.Size(256, 40)
        Me.txtUnit.TabIndex = 18
        '
        'txtPrice
        '
        Me.txtPrice.Location = New System.Drawing.Point(198, 108)
        Me.txtPrice.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtPrice.Properties.Appearance.Options.UseBackColor = True
        Me.txtPrice.Properties.DisplayFormat.FormatString = "n8"
        Me.txtPrice.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPrice.Properties.EditFormat.FormatString = "n8"
        Me.txtPrice.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPrice.Properties.Mask.EditMask = "n8"
        Me.txtPrice.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtPrice.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtPrice.Size = New System.Drawing.Size(256, 40)
        Me.txtPrice.TabIndex = 19
        '
        'lblUnits
        '
        Me.lblUnits.Location = New System.Drawing.Point(45, 79)
        Me.lblUnits.Margin = New System.Windows.Forms.Padding(6)
        Me.lblUnits.Name = "lblUnits"
        Me.lblUnits.Size = New System.Drawing.Size(47, 25)
        Me.lblUnits.TabIndex = 110
        Me.lblUnits.Text = "Units"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(46, 160)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(6)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(47, 25)
        Me.LabelControl3.TabIndex = 136
        Me.LabelControl3.Text = "Cost:"
        '
        'gbCPSetting
        '
        Me.gbCPSetting.Controls.Add(Me.cmbTradeCP)
        Me.gbCPSetting.Controls.Add(Me.LabelControl1)
        Me.gbCPSetting.Controls.Add(Me.cmbRiskCP)
        Me.gbCPSetting.Controls.Add(Me.LabelControl4)
        Me.gbCPSetting.Location = New System.Drawing.Point(632, 281)
        Me.gbCPSetting.Margin = New System.Windows.Forms.Padding(6)
        Me.gbCPSetting.Name = "gbCPSetting"
        Me.gbCPSetting.Size = New System.Drawing.Size(565, 230)
        Me.gbCPSetting.TabIndex = 152
        Me.gbCPSetting.Text = "Counterparty Details"
        '
        'cmbTradeCP
        '
        Me.cmbTradeCP.Location = New System.Drawing.Point(263, 111)
        Me.cmbTradeCP.Margin = New System.Windows.Forms.Padding(6)
        Me.cmbTradeCP.Name = "cmbTradeCP"
        Me.cmbTradeCP.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbTradeCP.Properties.Appearance.Options.UseBackColor = True
        Me.cmbTradeCP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbTradeCP.Properties.DropDownRows = 8
        Me.cmbTradeCP.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbTradeCP.Properties.HotTrackItems = False
        Me.cmbTradeCP.Properties.NullText = ""
        Me.cmbTradeCP.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbTradeCP.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbTradeCP.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbTradeCP.Size = New System.Drawing.Size(256, 40)
        Me.cmbTradeCP.TabIndex = 17
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpGEN.SetValidationRule(Me.cmbTradeCP, ConditionValidationRule1)
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(46, 74)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(6)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(173, 25)
        Me.LabelControl1.TabIndex = 110
        Me.LabelControl1.Text = "Risk Counterparty:"
        '
        'cmbRiskCP
        '
        Me.cmbRiskCP.Location = New System.Drawing.Point(263, 69)
        Me.cmbRiskCP.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.cmbRiskCP.Name = "cmbRiskCP"
        Me.cmbRiskCP.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbRiskCP.Properties.Appearance.Options.UseBackColor = True
        Me.cmbRiskCP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbRiskCP.Properties.DropDownRows = 8
        Me.cmbRiskCP.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbRiskCP.Properties.HotTrackItems = False
        Me.cmbRiskCP.Properties.NullText = ""
        Me.cmbRiskCP.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbRiskCP.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbRiskCP.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbRiskCP.Size = New System.Drawing.Size(256, 40)
        Me.cmbRiskCP.TabIndex = 16
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpGEN.SetValidationRule(Me.cmbRiskCP, ConditionValidationRule2)
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(46, 118)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(6)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(190, 25)
        Me.LabelControl4.TabIndex = 136
        Me.LabelControl4.Text = "Trade Counterparty:"
        '
        'gbInvDetails
        '
        Me.gbInvDetails.Controls.Add(Me.lblCurrency)
        Me.gbInvDetails.Controls.Add(Me.cmbCurrency)
        Me.gbInvDetails.Controls.Add(Me.lblAssetAccType)
        Me.gbInvDetails.Controls.Add(Me.cmbAssetAccType)
        Me.gbInvDetails.Controls.Add(Me.cmbStockCode)
        Me.gbInvDetails.Controls.Add(Me.cmbTranType)
        Me.gbInvDetails.Controls.Add(Me.chkNew)
        Me.gbInvDetails.Controls.Add(Me.mmStockName)
        Me.gbInvDetails.Controls.Add(Me.cmbParcelAve)
        Me.gbInvDetails.Controls.Add(Me.lblParcelAve)
        Me.gbInvDetails.Controls.Add(Me.cmbDerType)
        Me.gbInvDetails.Controls.Add(Me.lblStockCode)
        Me.gbInvDetails.Controls.Add(Me.cmbInvType)
        Me.gbInvDetails.Controls.Add(Me.lblStockName)
        Me.gbInvDetails.Controls.Add(Me.lblInvestmentType)
        Me.gbInvDetails.Controls.Add(Me.cmbValMethod)
        Me.gbInvDetails.Controls.Add(Me.lblValMethod)
        Me.gbInvDetails.Controls.Add(Me.lblProdClass)
        Me.gbInvDetails.Controls.Add(Me.lblTranType)
        Me.gbInvDetails.Controls.Add(Me.txtNewStockCode)
        Me.gbInvDetails.Location = New System.Drawing.Point(9, 21)
        Me.gbInvDetails.Margin = New System.Windows.Forms.Padding(6)
        Me.gbInvDetails.Name = "gbInvDetails"
        Me.gbInvDetails.Size = New System.Drawing.Size(611, 490)
        Me.gbInvDetails.TabIndex = 14
        Me.gbInvDetails.Text = "Investment Details"
        '
        'lblCurrency
        '
        Me.lblCurrency.Location = New System.Drawing.Point(29, 204)
        Me.lblCurrency.Margin = New System.Windows.Forms.Padding(6)
        Me.lblCurrency.Name = "lblCurrency"
        Me.lblCurrency.Size = New System.Drawing.Size(91, 25)
        Me.lblCurrency.TabIndex = 168
        Me.lblCurrency.Text = "Currency:"
        '
        'cmbCurrency
        '
        Me.cmbCurrency.Location = New System.Drawing.Point(227, 195)
        Me.cmbCurrency.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.cmbCurrency.Name = "cmbCurrency"
        Me.cmbCurrency.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCurrency.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCurrency.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbCurrency.Properties.DropDownRows = 8
        Me.cmbCurrency.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbCurrency.Properties.HotTrackItems = False
        Me.cmbCurrency.Properties.NullText = ""
        Me.cmbCurrency.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCurrency.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbCurrency.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCurrency.Size = New System.Drawing.Size(256, 40)
        Me.cmbCurrency.TabIndex = 6
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpGEN.SetValidationRule(Me.cmbCurrency, ConditionValidationRule3)
        '
        'lblAssetAccType
        '
        Me.lblAssetAccType.Location = New System.Drawing.Point(29, 292)
        Me.lblAssetAccType.Margin = New System.Windows.Forms.Padding(6)
        Me.lblAssetAccType.Name = "lblAssetAccType"
        Me.lblAssetAccType.Size = New System.Drawing.Size(154, 25)
        Me.lblAssetAccType.TabIndex = 166
        Me.lblAssetAccType.Text = "Asset Acc. Type:"
        '
        'cmbAssetAccType
        '
        Me.cmbAssetAccType.Location = New System.Drawing.Point(227, 285)
        Me.cmbAssetAccType.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.cmbAssetAccType.Name = "cmbAssetAccType"
        Me.cmbAssetAccType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbAssetAccType.Properties.Appearance.Options.UseBackColor = True
        Me.cmbAssetAccType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbAssetAccType.Properties.DropDownRows = 8
        Me.cmbAssetAccType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbAssetAccType.Properties.HotTrackItems = False
        Me.cmbAssetAccType.Properties.NullText = ""
        Me.cmbAssetAccType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbAssetAccType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbAssetAccType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbAssetAccType.Size = New System.Drawing.Size(256, 40)
        Me.cmbAssetAccType.TabIndex = 8
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpGEN.SetValidationRule(Me.cmbAssetAccType, ConditionValidationRule4)
        '
        'cmbStockCode
        '
        Me.cmbStockCode.Location = New System.Drawing.Point(227, 108)
        Me.cmbStockCode.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.cmbStockCode.Name = "cmbStockCode"
        Me.cmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbStockCode.Properties.DropDownRows = 8
        Me.cmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbStockCode.Properties.HotTrackItems = False
        Me.cmbStockCode.Properties.NullText = ""
        Me.cmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbStockCode.Size = New System.Drawing.Size(257, 40)
        Me.cmbStockCode.TabIndex = 2
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpGEN.SetValidationRule(Me.cmbStockCode, ConditionValidationRule5)
        '
        'cmbTranType
        '
        Me.cmbTranType.EditValue = ""
        Me.cmbTranType.Location = New System.Drawing.Point(227, 65)
        Me.cmbTranType.Margin = New System.Windows.Forms.Padding(6)
        Me.cmbTranType.Name = "cmbTranType"
        Me.cmbTranType.Properties.Appearance.BackColor = System.Drawing.Color.LightGreen
        Me.cmbTranType.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.cmbTranType.Properties.Appearance.Options.UseBackColor = True
        Me.cmbTranType.Properties.Appearance.Options.UseForeColor = True
        Me.cmbTranType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTranType.Properties.Items.AddRange(New Object() {"Open", "Close", "Edit|Reverse"})
        Me.cmbTranType.Size = New System.Drawing.Size(255, 40)
        ToolTipTitleItem1.Text = "Transaction Mode"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Please Choose Transaction Mode" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "OPEN or CLOSE or EDIT"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.cmbTranType.SuperTip = SuperToolTip1
        Me.cmbTranType.TabIndex = 1
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpGEN.SetValidationRule(Me.cmbTranType, ConditionValidationRule6)
        '
        'chkNew
        '
        Me.chkNew.Location = New System.Drawing.Point(489, 110)
        Me.chkNew.Name = "chkNew"
        Me.chkNew.Properties.Caption = "New"
        Me.chkNew.Size = New System.Drawing.Size(98, 36)
        Me.chkNew.TabIndex = 3
        '
        'mmStockName
        '
        Me.mmStockName.Location = New System.Drawing.Point(227, 150)
        Me.mmStockName.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.mmStockName.Name = "mmStockName"
        Me.mmStockName.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.mmStockName.Properties.Appearance.Options.UseBackColor = True
        Me.mmStockName.Size = New System.Drawing.Size(377, 40)
        Me.mmStockName.TabIndex = 5
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.dvpGEN.SetValidationRule(Me.mmStockName, ConditionValidationRule7)
        '
        'cmbParcelAve
        '
        Me.cmbParcelAve.Location = New System.Drawing.Point(227, 330)
        Me.cmbParcelAve.Margin = New System.Windows.Forms.Padding(5)
        Me.cmbParcelAve.Name = "cmbParcelAve"
        Me.cmbParcelAve.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbParcelAve.Properties.Appearance.Options.UseBackColor = True
        Me.cmbParcelAve.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbParcelAve.Properties.Items.AddRange(New Object() {"Parcel", "Average"})
        Me.cmbParcelAve.Size = New System.Drawing.Size(256, 40)
        Me.cmbParcelAve.TabIndex = 9
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        Me.dvpGEN.SetValidationRule(Me.cmbParcelAve, ConditionValidationRule8)
        '
        'lblParcelAve
        '
        Me.lblParcelAve.Location = New System.Drawing.Point(29, 337)
        Me.lblParcelAve.Margin = New System.Windows.Forms.Padding(6)
        Me.lblParcelAve.Name = "lblParcelAve"
        Me.lblParcelAve.Size = New System.Drawing.Size(148, 25)
        Me.lblParcelAve.TabIndex = 156
        Me.lblParcelAve.Text = "Parcel|Average:"
        '
        'cmbDerType
        '
        Me.cmbDerType.Location = New System.Drawing.Point(227, 240)
        Me.cmbDerType.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.cmbDerType.Name = "cmbDerType"
        Me.cmbDerType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbDerType.Properties.Appearance.Options.UseBackColor = True
        Me.cmbDerType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)})
        Me.cmbDerType.Properties.DropDownRows = 8
        Me.cmbDerType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbDerType.Properties.HotTrackItems = False
        Me.cmbDerType.Properties.NullText = ""
        Me.cmbDerType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbDerType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbDerType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbDerType.Size = New System.Drawing.Size(256, 40)
        Me.cmbDerType.TabIndex = 7
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = "This value is not valid"
        Me.dvpGEN.SetValidationRule(Me.cmbDerType, ConditionValidationRule9)
        '
        'lblStockCode
        '
        Me.lblStockCode.Location = New System.Drawing.Point(29, 115)
        Me.lblStockCode.Margin = New System.Windows.Forms.Padding(6)
        Me.lblStockCode.Name = "lblStockCode"
        Me.lblStockCode.Size = New System.Drawing.Size(111, 25)
        Me.lblStockCode.TabIndex = 148
        Me.lblStockCode.Text = "Stock Code:"
        '
        'cmbInvType
        '
        Me.cmbInvType.Location = New System.Drawing.Point(227, 416)
        Me.cmbInvType.Margin = New System.Windows.Forms.Padding(6)
        Me.cmbInvType.Name = "cmbInvType"
        Me.cmbInvType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbInvType.Properties.Appearance.Options.UseBackColor = True
        Me.cmbInvType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbInvType.Properties.DropDownRows = 8
        Me.cmbInvType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbInvType.Properties.HotTrackItems = False
        Me.cmbInvType.Properties.NullText = ""
        Me.cmbInvType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbInvType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbInvType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbInvType.Size = New System.Drawing.Size(256, 40)
        Me.cmbInvType.TabIndex = 11
        ConditionValidationRule10.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule10.ErrorText = "This value is not valid"
        Me.dvpGEN.SetValidationRule(Me.cmbInvType, ConditionValidationRule10)
        '
        'lblStockName
        '
        Me.lblStockName.Location = New System.Drawing.Point(29, 159)
        Me.lblStockName.Margin = New System.Windows.Forms.Padding(6)
        Me.lblStockName.Name = "lblStockName"
        Me.lblStockName.Size = New System.Drawing.Size(118, 25)
        Me.lblStockName.TabIndex = 149
        Me.lblStockName.Text = "Stock Name:"
        '
        'lblInvestmentType
        '
        Me.lblInvestmentType.Location = New System.Drawing.Point(29, 423)
        Me.lblInvestmentType.Margin = New System.Windows.Forms.Padding(6)
        Me.lblInvestmentType.Name = "lblInvestmentType"
        Me.lblInvestmentType.Size = New System.Drawing.Size(164, 25)
        Me.lblInvestmentType.TabIndex = 155
        Me.lblInvestmentType.Text = "Investment Type:"
        '
        'cmbValMethod
        '
        Me.cmbValMethod.Location = New System.Drawing.Point(227, 373)
        Me.cmbValMethod.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.cmbValMethod.Name = "cmbValMethod"
        Me.cmbValMethod.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbValMethod.Properties.Appearance.Options.UseBackColor = True
        Me.cmbValMethod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbValMethod.Properties.DropDownRows = 8
        Me.cmbValMethod.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbValMethod.Properties.HotTrackItems = False
        Me.cmbValMethod.Properties.NullText = ""
        Me.cmbValMethod.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbValMethod.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbValMethod.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbValMethod.Size = New System.Drawing.Size(256, 40)
        Me.cmbValMethod.TabIndex = 10
        ConditionValidationRule11.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule11.ErrorText = "This value is not valid"
        Me.dvpGEN.SetValidationRule(Me.cmbValMethod, ConditionValidationRule11)
        '
        'lblValMethod
        '
        Me.lblValMethod.Location = New System.Drawing.Point(29, 381)
        Me.lblValMethod.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.lblValMethod.Name = "lblValMethod"
        Me.lblValMethod.Size = New System.Drawing.Size(170, 25)
        Me.lblValMethod.TabIndex = 153
        Me.lblValMethod.Text = "Valuation Method:"
        '
        'lblProdClass
        '
        Me.lblProdClass.Location = New System.Drawing.Point(29, 249)
        Me.lblProdClass.Margin = New System.Windows.Forms.Padding(6)
        Me.lblProdClass.Name = "lblProdClass"
        Me.lblProdClass.Size = New System.Drawing.Size(133, 25)
        Me.lblProdClass.TabIndex = 151
        Me.lblProdClass.Text = "Product Class:"
        '
        'lblTranType
        '
        Me.lblTranType.Location = New System.Drawing.Point(29, 67)
        Me.lblTranType.Margin = New System.Windows.Forms.Padding(6)
        Me.lblTranType.Name = "lblTranType"
        Me.lblTranType.Size = New System.Drawing.Size(167, 25)
        Me.lblTranType.TabIndex = 150
        Me.lblTranType.Text = "Transaction Type:"
        '
        'txtNewStockCode
        '
        Me.txtNewStockCode.Location = New System.Drawing.Point(227, 108)
        Me.txtNewStockCode.Name = "txtNewStockCode"
        Me.txtNewStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtNewStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtNewStockCode.Size = New System.Drawing.Size(257, 40)
        Me.txtNewStockCode.TabIndex = 4
        ConditionValidationRule12.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule12.ErrorText = "This value is not valid"
        Me.dvpGEN.SetValidationRule(Me.txtNewStockCode, ConditionValidationRule12)
        '
        'gbAllocation
        '
        Me.gbAllocation.Controls.Add(Me.gcUPT)
        Me.gbAllocation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbAllocation.Location = New System.Drawing.Point(0, 520)
        Me.gbAllocation.Name = "gbAllocation"
        Me.gbAllocation.Size = New System.Drawing.Size(2269, 430)
        Me.gbAllocation.TabIndex = 42
        Me.gbAllocation.Text = "Allocation"
        '
        'UcRPUniversalProductTran
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.gbAllocation)
        Me.Controls.Add(Me.gbCPDetails)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "UcRPUniversalProductTran"
        Me.Size = New System.Drawing.Size(2269, 1065)
        CType(Me.gbDateDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbDateDetails.ResumeLayout(False)
        Me.gbDateDetails.PerformLayout()
        CType(Me.dtpSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSettleDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAccDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTradeDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpMaturityDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.gcUPT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvUPT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRepresentative, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcYield, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcIntReceived, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbCPDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbCPDetails.ResumeLayout(False)
        CType(Me.gcRemarks, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcRemarks.ResumeLayout(False)
        Me.gcRemarks.PerformLayout()
        CType(Me.mmRemarks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbOptional, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbOptional.ResumeLayout(False)
        Me.gbOptional.PerformLayout()
        CType(Me.txtFrequency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbExcelBasis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpNCD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpNCD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpLCD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpLCD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPmtFormula.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFirstPmtDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFirstPmtDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInterestRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbAmtRate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbAmtRate.ResumeLayout(False)
        Me.gbAmtRate.PerformLayout()
        CType(Me.txtProceed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtYield.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtExpenses.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbCPSetting, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbCPSetting.ResumeLayout(False)
        Me.gbCPSetting.PerformLayout()
        CType(Me.cmbTradeCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRiskCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbInvDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbInvDetails.ResumeLayout(False)
        Me.gbInvDetails.PerformLayout()
        CType(Me.cmbCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbAssetAccType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTranType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNew.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mmStockName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbParcelAve.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDerType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbInvType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbValMethod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNewStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbAllocation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbAllocation.ResumeLayout(False)
        CType(Me.dvpGEN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
