Partial Class UCRPFRADealEntry
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()

        Me.components = New System.ComponentModel.Container()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UCRPFRADealEntry))
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule8 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule3 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue3 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.gccAllocateUnit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CalcAmount = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.gccSCNetProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccVeto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccVetoErr = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.spcFRA = New DevExpress.XtraEditors.SplitContainerControl()
        Me.GcFRADetails = New DevExpress.XtraEditors.GroupControl()
        Me.xtcFRA = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.calcFloatRate = New DevExpress.XtraEditors.CalcEdit()
        Me.LblExcelBasis = New DevExpress.XtraEditors.LabelControl()
        Me.calcTtlFaceValue = New DevExpress.XtraEditors.CalcEdit()
        Me.LblTtlFaceValue = New DevExpress.XtraEditors.LabelControl()
        Me.cmbExcelBasis = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.calcFixRate = New DevExpress.XtraEditors.CalcEdit()
        Me.LblFloatRate = New DevExpress.XtraEditors.LabelControl()
        Me.LblFixRate = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtEndMonth = New DevExpress.XtraEditors.TextEdit()
        Me.txtStartMonth = New DevExpress.XtraEditors.TextEdit()
        Me.lblNotation = New DevExpress.XtraEditors.LabelControl()
        Me.dtpPayDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblPayDate = New DevExpress.XtraEditors.LabelControl()
        Me.LblDealDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpDealDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtpEndPeriod = New DevExpress.XtraEditors.DateEdit()
        Me.dtpStartPeriod = New DevExpress.XtraEditors.DateEdit()
        Me.LblStartPeriod = New DevExpress.XtraEditors.LabelControl()
        Me.LblEndPeriod = New DevExpress.XtraEditors.LabelControl()
        Me.dtpAccDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblAccountingDate = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.txtStockCode = New DevExpress.XtraEditors.TextEdit()
        Me.lblMonth = New DevExpress.XtraEditors.LabelControl()
        Me.txtMonth = New DevExpress.XtraEditors.TextEdit()
        Me.cmbFloatIndex = New FendarenControls.FendarenLookUpEdit()
        Me.LblValCode = New DevExpress.XtraEditors.LabelControl()
        Me.txtValCode = New DevExpress.XtraEditors.TextEdit()
        Me.PicFRA = New DevExpress.XtraEditors.PictureEdit()
        Me.LblTranType = New DevExpress.XtraEditors.LabelControl()
        Me.cmbSettCurr = New FendarenControls.FendarenLookUpEdit()
        Me.cmbCounterParty = New FendarenControls.FendarenLookUpEdit()
        Me.CmbTranMode = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LblSettCurrency = New DevExpress.XtraEditors.LabelControl()
        Me.LblCounterParty = New DevExpress.XtraEditors.LabelControl()
        Me.LblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.LblFloatIndex = New DevExpress.XtraEditors.LabelControl()
        Me.lblFixFloat = New DevExpress.XtraEditors.LabelControl()
        Me.cmbFixFloat = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.PanelRemarks = New DevExpress.XtraEditors.PanelControl()
        Me.lblRemarks = New DevExpress.XtraEditors.LabelControl()
        Me.mmRemarks = New DevExpress.XtraEditors.MemoEdit()
        Me.GcFRATransaction = New DevExpress.XtraEditors.GroupControl()
        Me.gcFRA = New DevExpress.XtraGrid.GridControl()
        Me.gvFRA = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmbFundCode = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.gccFixedRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CalcRate = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.gccWSProfit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccExchgRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelButton = New DevExpress.XtraEditors.PanelControl()
        Me.PanelInfo = New DevExpress.XtraEditors.PanelControl()
        Me.lblID = New DevExpress.XtraEditors.LabelControl()
        Me.LblStockApproval = New DevExpress.XtraEditors.LabelControl()
        Me.LblInformation = New DevExpress.XtraEditors.LabelControl()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.btnReverse = New DevExpress.XtraEditors.SimpleButton()
        Me.btnClear = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnListTrn = New DevExpress.XtraEditors.SimpleButton()
        Me.btnListHolding = New DevExpress.XtraEditors.SimpleButton()
        Me.dvpFRA = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.CalcAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spcFRA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.spcFRA.SuspendLayout()
        CType(Me.GcFRADetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GcFRADetails.SuspendLayout()
        Me.xtcFRA.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.calcFloatRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcTtlFaceValue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbExcelBasis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcFixRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.txtEndMonth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStartMonth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpPayDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpPayDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDealDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDealDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEndPeriod.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEndPeriod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpStartPeriod.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpStartPeriod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAccDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.txtStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMonth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFloatIndex.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtValCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicFRA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSettCurr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCounterParty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbTranMode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFixFloat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelRemarks, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelRemarks.SuspendLayout()
        CType(Me.mmRemarks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcFRATransaction, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GcFRATransaction.SuspendLayout()
        CType(Me.gcFRA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvFRA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelButton.SuspendLayout()
        CType(Me.PanelInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelInfo.SuspendLayout()
        CType(Me.dvpFRA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gccAllocateUnit
        '
        Me.gccAllocateUnit.Caption = "gccAllocateUnit"
        Me.gccAllocateUnit.ColumnEdit = Me.CalcAmount
        Me.gccAllocateUnit.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccAllocateUnit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccAllocateUnit.FieldName = "UnitFaceValue"
        Me.gccAllocateUnit.Name = "gccAllocateUnit"
        Me.gccAllocateUnit.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "UnitFaceValue", "{0:n2}")})
        Me.gccAllocateUnit.Visible = True
        Me.gccAllocateUnit.VisibleIndex = 1
        Me.gccAllocateUnit.Width = 82
        '
        'CalcAmount
        '
        Me.CalcAmount.AutoHeight = False
        Me.CalcAmount.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcAmount.Mask.EditMask = "n"
        Me.CalcAmount.Name = "CalcAmount"
        '
        'gccSCNetProceed
        '
        Me.gccSCNetProceed.Caption = "gccSCNetProceed"
        Me.gccSCNetProceed.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccSCNetProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccSCNetProceed.FieldName = "SCNetProceed"
        Me.gccSCNetProceed.Name = "gccSCNetProceed"
        Me.gccSCNetProceed.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SCNetProceed", "{0:n2}")})
        Me.gccSCNetProceed.Visible = True
        Me.gccSCNetProceed.VisibleIndex = 5
        '
        'gccVeto
        '
        Me.gccVeto.Caption = "gccVeto"
        Me.gccVeto.FieldName = "Veto"
        Me.gccVeto.Name = "gccVeto"
        '
        'gccVetoErr
        '
        Me.gccVetoErr.Caption = "gccVetoErr"
        Me.gccVetoErr.FieldName = "VetoErr"
        Me.gccVetoErr.Name = "gccVetoErr"
        Me.gccVetoErr.OptionsColumn.AllowEdit = False
        Me.gccVetoErr.OptionsColumn.ReadOnly = True
        Me.gccVetoErr.Visible = True
        Me.gccVetoErr.VisibleIndex = 6
        '
        'spcFRA
        '
        Me.spcFRA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spcFRA.Horizontal = False
        Me.spcFRA.Location = New System.Drawing.Point(0, 0)
        Me.spcFRA.Name = "spcFRA"
        '
        'spcFRA.Panel1
        '
        Me.spcFRA.Panel1.Controls.Add(Me.GcFRADetails)
        Me.spcFRA.Panel1.Text = "spcFRADetails"
        '
        'spcFRA.Panel2
        '
        Me.spcFRA.Panel2.Controls.Add(Me.GcFRATransaction)
        Me.spcFRA.Panel2.Controls.Add(Me.PanelButton)
        Me.spcFRA.Panel2.Text = "spcFRAAllocation"
        Me.spcFRA.Size = New System.Drawing.Size(893, 519)
        Me.spcFRA.SplitterPosition = 255
        Me.spcFRA.TabIndex = 99
        Me.spcFRA.Text = "spcFRA"
        '
        'GcFRADetails
        '
        Me.GcFRADetails.Controls.Add(Me.xtcFRA)
        Me.GcFRADetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GcFRADetails.Location = New System.Drawing.Point(0, 0)
        Me.GcFRADetails.Name = "GcFRADetails"
        Me.GcFRADetails.Size = New System.Drawing.Size(893, 255)
        Me.GcFRADetails.TabIndex = 0
        Me.GcFRADetails.Text = "GcFRADetails"
        '
        'xtcFRA
        '
        Me.xtcFRA.Controls.Add(Me.PanelControl3)
        Me.xtcFRA.Controls.Add(Me.PanelControl2)
        Me.xtcFRA.Controls.Add(Me.PanelControl1)
        Me.xtcFRA.Controls.Add(Me.PanelRemarks)
        Me.xtcFRA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.xtcFRA.Location = New System.Drawing.Point(2, 20)
        Me.xtcFRA.Name = "xtcFRA"
        Me.xtcFRA.Size = New System.Drawing.Size(889, 233)
        Me.xtcFRA.TabIndex = 53
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.calcFloatRate)
        Me.PanelControl3.Controls.Add(Me.LblExcelBasis)
        Me.PanelControl3.Controls.Add(Me.calcTtlFaceValue)
        Me.PanelControl3.Controls.Add(Me.LblTtlFaceValue)
        Me.PanelControl3.Controls.Add(Me.cmbExcelBasis)
        Me.PanelControl3.Controls.Add(Me.calcFixRate)
        Me.PanelControl3.Controls.Add(Me.LblFloatRate)
        Me.PanelControl3.Controls.Add(Me.LblFixRate)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl3.Location = New System.Drawing.Point(791, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(310, 173)
        Me.PanelControl3.TabIndex = 16
        '
        'calcFloatRate
        '
        Me.calcFloatRate.EnterMoveNextControl = True
        Me.calcFloatRate.Location = New System.Drawing.Point(135, 76)
        Me.calcFloatRate.Name = "calcFloatRate"
        Me.calcFloatRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcFloatRate.Properties.Appearance.Options.UseBackColor = True
        Me.calcFloatRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcFloatRate.Properties.DisplayFormat.FormatString = "#,##0.0000%;(#,##0.0000)%;0.0000%"
        Me.calcFloatRate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcFloatRate.Properties.Mask.EditMask = "p6"
        Me.calcFloatRate.Size = New System.Drawing.Size(138, 20)
        Me.calcFloatRate.TabIndex = 20
        '
        'LblExcelBasis
        '
        Me.LblExcelBasis.Location = New System.Drawing.Point(33, 8)
        Me.LblExcelBasis.Name = "LblExcelBasis"
        Me.LblExcelBasis.Size = New System.Drawing.Size(62, 13)
        Me.LblExcelBasis.TabIndex = 48
        Me.LblExcelBasis.Text = "LblExcelBasis"
        '
        'calcTtlFaceValue
        '
        Me.calcTtlFaceValue.EnterMoveNextControl = True
        Me.calcTtlFaceValue.Location = New System.Drawing.Point(135, 29)
        Me.calcTtlFaceValue.Name = "calcTtlFaceValue"
        Me.calcTtlFaceValue.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcTtlFaceValue.Properties.Appearance.Options.UseBackColor = True
        Me.calcTtlFaceValue.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcTtlFaceValue.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcTtlFaceValue.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcTtlFaceValue.Size = New System.Drawing.Size(138, 20)
        Me.calcTtlFaceValue.TabIndex = 18
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule1.ErrorText = "This value is not valid"
        ConditionValidationRule1.Value1 = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dvpFRA.SetValidationRule(Me.calcTtlFaceValue, ConditionValidationRule1)
        '
        'LblTtlFaceValue
        '
        Me.LblTtlFaceValue.Location = New System.Drawing.Point(33, 32)
        Me.LblTtlFaceValue.Name = "LblTtlFaceValue"
        Me.LblTtlFaceValue.Size = New System.Drawing.Size(74, 13)
        Me.LblTtlFaceValue.TabIndex = 46
        Me.LblTtlFaceValue.Text = "LblTtlFaceValue"
        '
        'cmbExcelBasis
        '
        Me.cmbExcelBasis.EditValue = ""
        Me.cmbExcelBasis.Location = New System.Drawing.Point(135, 5)
        Me.cmbExcelBasis.Name = "cmbExcelBasis"
        Me.cmbExcelBasis.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbExcelBasis.Properties.Appearance.Options.UseBackColor = True
        Me.cmbExcelBasis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbExcelBasis.Properties.Items.AddRange(New Object() {"0 - 30 / 360", "1 - Actual / Actual", "2 - Actual / 360", "3 - Actual / 365"})
        Me.cmbExcelBasis.Size = New System.Drawing.Size(138, 20)
        Me.cmbExcelBasis.TabIndex = 17
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpFRA.SetValidationRule(Me.cmbExcelBasis, ConditionValidationRule2)
        '
        'calcFixRate
        '
        Me.calcFixRate.EnterMoveNextControl = True
        Me.calcFixRate.Location = New System.Drawing.Point(135, 52)
        Me.calcFixRate.Name = "calcFixRate"
        Me.calcFixRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcFixRate.Properties.Appearance.Options.UseBackColor = True
        Me.calcFixRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcFixRate.Properties.DisplayFormat.FormatString = "#,##0.0000%;(#,##0.0000)%;0.0000%"
        Me.calcFixRate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcFixRate.Properties.Mask.EditMask = "p6"
        Me.calcFixRate.Size = New System.Drawing.Size(138, 20)
        Me.calcFixRate.TabIndex = 19
        '
        'LblFloatRate
        '
        Me.LblFloatRate.Location = New System.Drawing.Point(33, 79)
        Me.LblFloatRate.Name = "LblFloatRate"
        Me.LblFloatRate.Size = New System.Drawing.Size(60, 13)
        Me.LblFloatRate.TabIndex = 33
        Me.LblFloatRate.Text = "LblFloatRate"
        '
        'LblFixRate
        '
        Me.LblFixRate.Location = New System.Drawing.Point(33, 55)
        Me.LblFixRate.Name = "LblFixRate"
        Me.LblFixRate.Size = New System.Drawing.Size(50, 13)
        Me.LblFixRate.TabIndex = 15
        Me.LblFixRate.Text = "LblFixRate"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.Label1)
        Me.PanelControl2.Controls.Add(Me.txtEndMonth)
        Me.PanelControl2.Controls.Add(Me.txtStartMonth)
        Me.PanelControl2.Controls.Add(Me.lblNotation)
        Me.PanelControl2.Controls.Add(Me.dtpPayDate)
        Me.PanelControl2.Controls.Add(Me.LblPayDate)
        Me.PanelControl2.Controls.Add(Me.LblDealDate)
        Me.PanelControl2.Controls.Add(Me.dtpDealDate)
        Me.PanelControl2.Controls.Add(Me.dtpEndPeriod)
        Me.PanelControl2.Controls.Add(Me.dtpStartPeriod)
        Me.PanelControl2.Controls.Add(Me.LblStartPeriod)
        Me.PanelControl2.Controls.Add(Me.LblEndPeriod)
        Me.PanelControl2.Controls.Add(Me.dtpAccDate)
        Me.PanelControl2.Controls.Add(Me.LblAccountingDate)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl2.Location = New System.Drawing.Point(464, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(327, 173)
        Me.PanelControl2.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(216, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(13, 13)
        Me.Label1.TabIndex = 111
        Me.Label1.Text = "X"
        '
        'txtEndMonth
        '
        Me.txtEndMonth.Location = New System.Drawing.Point(234, 5)
        Me.txtEndMonth.Name = "txtEndMonth"
        Me.txtEndMonth.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtEndMonth.Properties.Appearance.Options.UseBackColor = True
        Me.txtEndMonth.Properties.Mask.EditMask = "n0"
        Me.txtEndMonth.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtEndMonth.Properties.MaxLength = 50
        Me.txtEndMonth.Size = New System.Drawing.Size(57, 20)
        Me.txtEndMonth.TabIndex = 110
        '
        'txtStartMonth
        '
        Me.txtStartMonth.Location = New System.Drawing.Point(154, 5)
        Me.txtStartMonth.Name = "txtStartMonth"
        Me.txtStartMonth.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtStartMonth.Properties.Appearance.Options.UseBackColor = True
        Me.txtStartMonth.Properties.Mask.EditMask = "n0"
        Me.txtStartMonth.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtStartMonth.Properties.MaxLength = 50
        Me.txtStartMonth.Size = New System.Drawing.Size(56, 20)
        Me.txtStartMonth.TabIndex = 109
        '
        'lblNotation
        '
        Me.lblNotation.Location = New System.Drawing.Point(32, 8)
        Me.lblNotation.Name = "lblNotation"
        Me.lblNotation.Size = New System.Drawing.Size(51, 13)
        Me.lblNotation.TabIndex = 107
        Me.lblNotation.Text = "lblNotation"
        '
        'dtpPayDate
        '
        Me.dtpPayDate.EditValue = Nothing
        Me.dtpPayDate.Location = New System.Drawing.Point(154, 76)
        Me.dtpPayDate.Name = "dtpPayDate"
        Me.dtpPayDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpPayDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpPayDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpPayDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpPayDate.Size = New System.Drawing.Size(137, 20)
        Me.dtpPayDate.TabIndex = 13
        '
        'LblPayDate
        '
        Me.LblPayDate.Location = New System.Drawing.Point(32, 79)
        Me.LblPayDate.Name = "LblPayDate"
        Me.LblPayDate.Size = New System.Drawing.Size(54, 13)
        Me.LblPayDate.TabIndex = 106
        Me.LblPayDate.Text = "LblPayDate"
        '
        'LblDealDate
        '
        Me.LblDealDate.Location = New System.Drawing.Point(32, 32)
        Me.LblDealDate.Name = "LblDealDate"
        Me.LblDealDate.Size = New System.Drawing.Size(57, 13)
        Me.LblDealDate.TabIndex = 21
        Me.LblDealDate.Text = "LblDealDate"
        '
        'dtpDealDate
        '
        Me.dtpDealDate.EditValue = Nothing
        Me.dtpDealDate.EnterMoveNextControl = True
        Me.dtpDealDate.Location = New System.Drawing.Point(154, 29)
        Me.dtpDealDate.Name = "dtpDealDate"
        Me.dtpDealDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpDealDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpDealDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDealDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpDealDate.Size = New System.Drawing.Size(137, 20)
        Me.dtpDealDate.TabIndex = 11
        '
        'dtpEndPeriod
        '
        Me.dtpEndPeriod.EditValue = Nothing
        Me.dtpEndPeriod.Location = New System.Drawing.Point(154, 124)
        Me.dtpEndPeriod.Name = "dtpEndPeriod"
        Me.dtpEndPeriod.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpEndPeriod.Properties.Appearance.Options.UseBackColor = True
        Me.dtpEndPeriod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpEndPeriod.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpEndPeriod.Size = New System.Drawing.Size(137, 20)
        Me.dtpEndPeriod.TabIndex = 15
        '
        'dtpStartPeriod
        '
        Me.dtpStartPeriod.EditValue = Nothing
        Me.dtpStartPeriod.EnterMoveNextControl = True
        Me.dtpStartPeriod.Location = New System.Drawing.Point(154, 100)
        Me.dtpStartPeriod.Name = "dtpStartPeriod"
        Me.dtpStartPeriod.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpStartPeriod.Properties.Appearance.Options.UseBackColor = True
        Me.dtpStartPeriod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpStartPeriod.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpStartPeriod.Size = New System.Drawing.Size(137, 20)
        Me.dtpStartPeriod.TabIndex = 14
        '
        'LblStartPeriod
        '
        Me.LblStartPeriod.Location = New System.Drawing.Point(32, 103)
        Me.LblStartPeriod.Name = "LblStartPeriod"
        Me.LblStartPeriod.Size = New System.Drawing.Size(67, 13)
        Me.LblStartPeriod.TabIndex = 23
        Me.LblStartPeriod.Text = "LblStartPeriod"
        '
        'LblEndPeriod
        '
        Me.LblEndPeriod.Location = New System.Drawing.Point(32, 127)
        Me.LblEndPeriod.Name = "LblEndPeriod"
        Me.LblEndPeriod.Size = New System.Drawing.Size(61, 13)
        Me.LblEndPeriod.TabIndex = 27
        Me.LblEndPeriod.Text = "LblEndPeriod"
        '
        'dtpAccDate
        '
        Me.dtpAccDate.EditValue = Nothing
        Me.dtpAccDate.EnterMoveNextControl = True
        Me.dtpAccDate.Location = New System.Drawing.Point(154, 52)
        Me.dtpAccDate.Name = "dtpAccDate"
        Me.dtpAccDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpAccDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpAccDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpAccDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpAccDate.Size = New System.Drawing.Size(137, 20)
        Me.dtpAccDate.TabIndex = 12
        '
        'LblAccountingDate
        '
        Me.LblAccountingDate.Location = New System.Drawing.Point(32, 55)
        Me.LblAccountingDate.Name = "LblAccountingDate"
        Me.LblAccountingDate.Size = New System.Drawing.Size(89, 13)
        Me.LblAccountingDate.TabIndex = 79
        Me.LblAccountingDate.Text = "LblAccountingDate"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.txtStockCode)
        Me.PanelControl1.Controls.Add(Me.lblMonth)
        Me.PanelControl1.Controls.Add(Me.txtMonth)
        Me.PanelControl1.Controls.Add(Me.cmbFloatIndex)
        Me.PanelControl1.Controls.Add(Me.LblValCode)
        Me.PanelControl1.Controls.Add(Me.txtValCode)
        Me.PanelControl1.Controls.Add(Me.PicFRA)
        Me.PanelControl1.Controls.Add(Me.LblTranType)
        Me.PanelControl1.Controls.Add(Me.cmbSettCurr)
        Me.PanelControl1.Controls.Add(Me.cmbCounterParty)
        Me.PanelControl1.Controls.Add(Me.CmbTranMode)
        Me.PanelControl1.Controls.Add(Me.LblSettCurrency)
        Me.PanelControl1.Controls.Add(Me.LblCounterParty)
        Me.PanelControl1.Controls.Add(Me.LblStockCode)
        Me.PanelControl1.Controls.Add(Me.LblFloatIndex)
        Me.PanelControl1.Controls.Add(Me.lblFixFloat)
        Me.PanelControl1.Controls.Add(Me.cmbFixFloat)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(464, 173)
        Me.PanelControl1.TabIndex = 1
        '
        'txtStockCode
        '
        Me.txtStockCode.Enabled = False
        Me.txtStockCode.Location = New System.Drawing.Point(140, 122)
        Me.txtStockCode.Name = "txtStockCode"
        Me.txtStockCode.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtStockCode.Properties.MaxLength = 50
        Me.txtStockCode.Size = New System.Drawing.Size(224, 20)
        Me.txtStockCode.TabIndex = 114
        '
        'lblMonth
        '
        Me.lblMonth.Location = New System.Drawing.Point(293, 55)
        Me.lblMonth.Name = "lblMonth"
        Me.lblMonth.Size = New System.Drawing.Size(40, 13)
        Me.lblMonth.TabIndex = 113
        Me.lblMonth.Text = "lblMonth"
        '
        'txtMonth
        '
        Me.txtMonth.Location = New System.Drawing.Point(240, 52)
        Me.txtMonth.Name = "txtMonth"
        Me.txtMonth.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtMonth.Properties.Appearance.Options.UseBackColor = True
        Me.txtMonth.Properties.Mask.EditMask = "n0"
        Me.txtMonth.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtMonth.Properties.MaxLength = 50
        Me.txtMonth.Size = New System.Drawing.Size(47, 20)
        Me.txtMonth.TabIndex = 5
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpFRA.SetValidationRule(Me.txtMonth, ConditionValidationRule3)
        '
        'cmbFloatIndex
        '
        Me.cmbFloatIndex.Location = New System.Drawing.Point(140, 52)
        Me.cmbFloatIndex.Name = "cmbFloatIndex"
        Me.cmbFloatIndex.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFloatIndex.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFloatIndex.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFloatIndex.Properties.DropDownRows = 8
        Me.cmbFloatIndex.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFloatIndex.Properties.HotTrackItems = False
        Me.cmbFloatIndex.Properties.NullText = ""
        Me.cmbFloatIndex.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.cmbFloatIndex.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbFloatIndex.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFloatIndex.Size = New System.Drawing.Size(94, 20)
        Me.cmbFloatIndex.TabIndex = 4
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpFRA.SetValidationRule(Me.cmbFloatIndex, ConditionValidationRule4)
        '
        'LblValCode
        '
        Me.LblValCode.Location = New System.Drawing.Point(22, 148)
        Me.LblValCode.Name = "LblValCode"
        Me.LblValCode.Size = New System.Drawing.Size(52, 13)
        Me.LblValCode.TabIndex = 99
        Me.LblValCode.Text = "LblValCode"
        '
        'txtValCode
        '
        Me.txtValCode.Location = New System.Drawing.Point(140, 145)
        Me.txtValCode.Name = "txtValCode"
        Me.txtValCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtValCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtValCode.Properties.MaxLength = 50
        Me.txtValCode.Size = New System.Drawing.Size(224, 20)
        Me.txtValCode.TabIndex = 9
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpFRA.SetValidationRule(Me.txtValCode, ConditionValidationRule5)
        '
        'PicFRA
        '
        Me.PicFRA.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicFRA.EditValue = resources.GetObject("PicFRA.EditValue")
        Me.PicFRA.Location = New System.Drawing.Point(366, 6)
        Me.PicFRA.Name = "PicFRA"
        Me.PicFRA.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicFRA.Properties.Appearance.Options.UseBackColor = True
        Me.PicFRA.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.PicFRA.Size = New System.Drawing.Size(79, 90)
        Me.PicFRA.TabIndex = 100
        '
        'LblTranType
        '
        Me.LblTranType.Location = New System.Drawing.Point(22, 8)
        Me.LblTranType.Name = "LblTranType"
        Me.LblTranType.Size = New System.Drawing.Size(59, 13)
        Me.LblTranType.TabIndex = 44
        Me.LblTranType.Text = "LblTranType"
        '
        'cmbSettCurr
        '
        Me.cmbSettCurr.Location = New System.Drawing.Point(140, 99)
        Me.cmbSettCurr.Name = "cmbSettCurr"
        Me.cmbSettCurr.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbSettCurr.Properties.Appearance.Options.UseBackColor = True
        Me.cmbSettCurr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbSettCurr.Properties.DropDownRows = 8
        Me.cmbSettCurr.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbSettCurr.Properties.HotTrackItems = False
        Me.cmbSettCurr.Properties.NullText = ""
        Me.cmbSettCurr.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.cmbSettCurr.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbSettCurr.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbSettCurr.Size = New System.Drawing.Size(147, 20)
        Me.cmbSettCurr.TabIndex = 7
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpFRA.SetValidationRule(Me.cmbSettCurr, ConditionValidationRule6)
        '
        'cmbCounterParty
        '
        Me.cmbCounterParty.Location = New System.Drawing.Point(140, 76)
        Me.cmbCounterParty.Name = "cmbCounterParty"
        Me.cmbCounterParty.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCounterParty.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCounterParty.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbCounterParty.Properties.DropDownRows = 8
        Me.cmbCounterParty.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbCounterParty.Properties.HotTrackItems = False
        Me.cmbCounterParty.Properties.NullText = ""
        Me.cmbCounterParty.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.cmbCounterParty.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbCounterParty.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCounterParty.Size = New System.Drawing.Size(147, 20)
        Me.cmbCounterParty.TabIndex = 6
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.dvpFRA.SetValidationRule(Me.cmbCounterParty, ConditionValidationRule7)
        '
        'CmbTranMode
        '
        Me.CmbTranMode.EditValue = ""
        Me.CmbTranMode.Location = New System.Drawing.Point(140, 5)
        Me.CmbTranMode.Name = "CmbTranMode"
        Me.CmbTranMode.Properties.Appearance.BackColor = System.Drawing.Color.LightGreen
        Me.CmbTranMode.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.CmbTranMode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbTranMode.Properties.Appearance.Options.UseForeColor = True
        Me.CmbTranMode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbTranMode.Size = New System.Drawing.Size(81, 20)
        ToolTipTitleItem3.Text = "Transaction Mode"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Please Choose Transaction Mode" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "OPEN or CLOSE" &
    " or EDIT"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.CmbTranMode.SuperTip = SuperToolTip3
        Me.CmbTranMode.TabIndex = 2
        '
        'LblSettCurrency
        '
        Me.LblSettCurrency.Location = New System.Drawing.Point(22, 102)
        Me.LblSettCurrency.Name = "LblSettCurrency"
        Me.LblSettCurrency.Size = New System.Drawing.Size(77, 13)
        Me.LblSettCurrency.TabIndex = 60
        Me.LblSettCurrency.Text = "LblSettCurrency"
        '
        'LblCounterParty
        '
        Me.LblCounterParty.Location = New System.Drawing.Point(22, 79)
        Me.LblCounterParty.Name = "LblCounterParty"
        Me.LblCounterParty.Size = New System.Drawing.Size(78, 13)
        Me.LblCounterParty.TabIndex = 17
        Me.LblCounterParty.Text = "LblCounterParty"
        '
        'LblStockCode
        '
        Me.LblStockCode.Location = New System.Drawing.Point(22, 125)
        Me.LblStockCode.Name = "LblStockCode"
        Me.LblStockCode.Size = New System.Drawing.Size(64, 13)
        Me.LblStockCode.TabIndex = 2
        Me.LblStockCode.Text = "LblStockCode"
        '
        'LblFloatIndex
        '
        Me.LblFloatIndex.Location = New System.Drawing.Point(22, 55)
        Me.LblFloatIndex.Name = "LblFloatIndex"
        Me.LblFloatIndex.Size = New System.Drawing.Size(65, 13)
        Me.LblFloatIndex.TabIndex = 85
        Me.LblFloatIndex.Text = "LblFloatIndex"
        '
        'lblFixFloat
        '
        Me.lblFixFloat.Location = New System.Drawing.Point(22, 32)
        Me.lblFixFloat.Name = "lblFixFloat"
        Me.lblFixFloat.Size = New System.Drawing.Size(48, 13)
        Me.lblFixFloat.TabIndex = 94
        Me.lblFixFloat.Text = "lblFixFloat"
        '
        'cmbFixFloat
        '
        Me.cmbFixFloat.Location = New System.Drawing.Point(140, 29)
        Me.cmbFixFloat.Name = "cmbFixFloat"
        Me.cmbFixFloat.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFixFloat.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFixFloat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFixFloat.Size = New System.Drawing.Size(94, 20)
        Me.cmbFixFloat.TabIndex = 3
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        Me.dvpFRA.SetValidationRule(Me.cmbFixFloat, ConditionValidationRule8)
        '
        'PanelRemarks
        '
        Me.PanelRemarks.Controls.Add(Me.lblRemarks)
        Me.PanelRemarks.Controls.Add(Me.mmRemarks)
        Me.PanelRemarks.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelRemarks.Location = New System.Drawing.Point(0, 173)
        Me.PanelRemarks.Name = "PanelRemarks"
        Me.PanelRemarks.Size = New System.Drawing.Size(1101, 43)
        Me.PanelRemarks.TabIndex = 21
        '
        'lblRemarks
        '
        Me.lblRemarks.Location = New System.Drawing.Point(22, 9)
        Me.lblRemarks.Name = "lblRemarks"
        Me.lblRemarks.Size = New System.Drawing.Size(51, 13)
        Me.lblRemarks.TabIndex = 56
        Me.lblRemarks.Text = "lblRemarks"
        '
        'mmRemarks
        '
        Me.mmRemarks.Location = New System.Drawing.Point(140, 6)
        Me.mmRemarks.Name = "mmRemarks"
        Me.mmRemarks.Size = New System.Drawing.Size(578, 29)
        Me.mmRemarks.TabIndex = 22
        '
        'GcFRATransaction
        '
        Me.GcFRATransaction.Controls.Add(Me.gcFRA)
        Me.GcFRATransaction.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GcFRATransaction.Location = New System.Drawing.Point(0, 64)
        Me.GcFRATransaction.Name = "GcFRATransaction"
        Me.GcFRATransaction.Size = New System.Drawing.Size(893, 195)
        Me.GcFRATransaction.TabIndex = 23
        Me.GcFRATransaction.Text = "GcFRATransaction"
        '
        'gcFRA
        '
        Me.gcFRA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcFRA.Location = New System.Drawing.Point(2, 20)
        Me.gcFRA.MainView = Me.gvFRA
        Me.gcFRA.Name = "gcFRA"
        Me.gcFRA.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.CalcAmount, Me.CalcRate, Me.cmbFundCode})
        Me.gcFRA.Size = New System.Drawing.Size(889, 173)
        Me.gcFRA.TabIndex = 24
        Me.gcFRA.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvFRA})
        '
        'gvFRA
        '
        Me.gvFRA.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccFundCode, Me.gccAllocateUnit, Me.gccFixedRate, Me.gccWSProfit, Me.gccExchgRate, Me.gccSCNetProceed, Me.gccVeto, Me.gccVetoErr})
        GridFormatRule1.Column = Me.gccAllocateUnit
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue1.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue1.Value1 = 0.0R
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule2.Column = Me.gccSCNetProceed
        GridFormatRule2.Name = "Format1"
        FormatConditionRuleValue2.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue2.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue2.Value1 = 0.0R
        GridFormatRule2.Rule = FormatConditionRuleValue2
        GridFormatRule3.Column = Me.gccVeto
        GridFormatRule3.ColumnApplyTo = Me.gccVetoErr
        GridFormatRule3.Name = "Format2"
        FormatConditionRuleValue3.Appearance.BackColor = System.Drawing.Color.Red
        FormatConditionRuleValue3.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue3.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue3.Value1 = False
        GridFormatRule3.Rule = FormatConditionRuleValue3
        Me.gvFRA.FormatRules.Add(GridFormatRule1)
        Me.gvFRA.FormatRules.Add(GridFormatRule2)
        Me.gvFRA.FormatRules.Add(GridFormatRule3)
        Me.gvFRA.GridControl = Me.gcFRA
        Me.gvFRA.Name = "gvFRA"
        Me.gvFRA.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvFRA.OptionsView.ColumnAutoWidth = False
        Me.gvFRA.OptionsView.ShowFooter = True
        Me.gvFRA.OptionsView.ShowGroupPanel = False
        '
        'gccFundCode
        '
        Me.gccFundCode.Caption = "gccFundCode"
        Me.gccFundCode.ColumnEdit = Me.cmbFundCode
        Me.gccFundCode.FieldName = "qFundCode"
        Me.gccFundCode.Name = "gccFundCode"
        Me.gccFundCode.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "qFundCode", "Total = {0:n0}")})
        Me.gccFundCode.Visible = True
        Me.gccFundCode.VisibleIndex = 0
        Me.gccFundCode.Width = 79
        '
        'cmbFundCode
        '
        Me.cmbFundCode.AutoHeight = False
        Me.cmbFundCode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.NullText = ""
        Me.cmbFundCode.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        '
        'gccFixedRate
        '
        Me.gccFixedRate.Caption = "gccFixedRate"
        Me.gccFixedRate.ColumnEdit = Me.CalcRate
        Me.gccFixedRate.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        Me.gccFixedRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccFixedRate.FieldName = "TranPrice"
        Me.gccFixedRate.Name = "gccFixedRate"
        Me.gccFixedRate.Visible = True
        Me.gccFixedRate.VisibleIndex = 2
        Me.gccFixedRate.Width = 89
        '
        'CalcRate
        '
        Me.CalcRate.AutoHeight = False
        Me.CalcRate.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcRate.Mask.EditMask = "p"
        Me.CalcRate.Name = "CalcRate"
        '
        'gccWSProfit
        '
        Me.gccWSProfit.Caption = "gccWSProfit"
        Me.gccWSProfit.ColumnEdit = Me.CalcAmount
        Me.gccWSProfit.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccWSProfit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccWSProfit.FieldName = "WSProfit"
        Me.gccWSProfit.Name = "gccWSProfit"
        Me.gccWSProfit.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "WSProfit", "{0:n2}")})
        Me.gccWSProfit.Visible = True
        Me.gccWSProfit.VisibleIndex = 3
        Me.gccWSProfit.Width = 94
        '
        'gccExchgRate
        '
        Me.gccExchgRate.Caption = "gccExchgRate"
        Me.gccExchgRate.FieldName = "ExchgRateSF"
        Me.gccExchgRate.Name = "gccExchgRate"
        Me.gccExchgRate.Visible = True
        Me.gccExchgRate.VisibleIndex = 4
        Me.gccExchgRate.Width = 88
        '
        'PanelButton
        '
        Me.PanelButton.Controls.Add(Me.PanelInfo)
        Me.PanelButton.Controls.Add(Me.btnRefresh)
        Me.PanelButton.Controls.Add(Me.btnReverse)
        Me.PanelButton.Controls.Add(Me.btnClear)
        Me.PanelButton.Controls.Add(Me.btnSave)
        Me.PanelButton.Controls.Add(Me.btnListTrn)
        Me.PanelButton.Controls.Add(Me.btnListHolding)
        Me.PanelButton.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelButton.Location = New System.Drawing.Point(0, 0)
        Me.PanelButton.Name = "PanelButton"
        Me.PanelButton.Size = New System.Drawing.Size(893, 64)
        Me.PanelButton.TabIndex = 54
        '
        'PanelInfo
        '
        Me.PanelInfo.Controls.Add(Me.lblID)
        Me.PanelInfo.Controls.Add(Me.LblStockApproval)
        Me.PanelInfo.Controls.Add(Me.LblInformation)
        Me.PanelInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelInfo.Location = New System.Drawing.Point(496, 2)
        Me.PanelInfo.Name = "PanelInfo"
        Me.PanelInfo.Size = New System.Drawing.Size(395, 60)
        Me.PanelInfo.TabIndex = 29
        '
        'lblID
        '
        Me.lblID.Appearance.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblID.Appearance.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblID.Appearance.Options.UseFont = True
        Me.lblID.Appearance.Options.UseForeColor = True
        Me.lblID.Location = New System.Drawing.Point(27, 25)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(26, 13)
        Me.lblID.TabIndex = 91
        Me.lblID.Text = "lblID"
        '
        'LblStockApproval
        '
        Me.LblStockApproval.Appearance.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblStockApproval.Appearance.ForeColor = System.Drawing.Color.SteelBlue
        Me.LblStockApproval.Appearance.Options.UseFont = True
        Me.LblStockApproval.Appearance.Options.UseForeColor = True
        Me.LblStockApproval.Location = New System.Drawing.Point(27, 42)
        Me.LblStockApproval.Name = "LblStockApproval"
        Me.LblStockApproval.Size = New System.Drawing.Size(99, 13)
        Me.LblStockApproval.TabIndex = 90
        Me.LblStockApproval.Text = "LblStockApproval"
        '
        'LblInformation
        '
        Me.LblInformation.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LblInformation.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.LblInformation.Appearance.Options.UseFont = True
        Me.LblInformation.Appearance.Options.UseForeColor = True
        Me.LblInformation.Location = New System.Drawing.Point(27, 5)
        Me.LblInformation.Name = "LblInformation"
        Me.LblInformation.Size = New System.Drawing.Size(94, 16)
        Me.LblInformation.TabIndex = 89
        Me.LblInformation.Text = "LblInformation"
        '
        'btnRefresh
        '
        Me.btnRefresh.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnRefresh.ImageOptions.Image = My.Resources.Resources.Fendaren_Refresh_S
        Me.btnRefresh.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnRefresh.Location = New System.Drawing.Point(447, 2)
        Me.btnRefresh.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(49, 60)
        Me.btnRefresh.TabIndex = 179
        '
        'btnReverse
        '
        Me.btnReverse.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnReverse.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnReverse.ImageOptions.Image = My.Resources.Resources.Fendaren_Reverse
        Me.btnReverse.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnReverse.Location = New System.Drawing.Point(358, 2)
        Me.btnReverse.Name = "btnReverse"
        Me.btnReverse.Size = New System.Drawing.Size(89, 60)
        ToolTipTitleItem1.Text = "Save Transactions"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click to save the transactions shown in the grid."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnReverse.SuperTip = SuperToolTip1
        Me.btnReverse.TabIndex = 29
        Me.btnReverse.Text = "btnReverse"
        '
        'btnClear
        '
        Me.btnClear.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnClear.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnClear.ImageOptions.Image = My.Resources.Resources.Fendaren_Clear
        Me.btnClear.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnClear.Location = New System.Drawing.Point(269, 2)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(89, 60)
        ToolTipTitleItem2.Text = "Save Transactions"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Click to save the transactions shown in the grid."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.btnClear.SuperTip = SuperToolTip2
        Me.btnClear.TabIndex = 28
        Me.btnClear.Text = "btnClear"
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnSave.ImageOptions.Image = My.Resources.Resources.Fendaren_Save
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnSave.Location = New System.Drawing.Point(180, 2)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(89, 60)
        ToolTipTitleItem4.Text = "Save Transactions"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Click to save the transactions shown in the grid."
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.btnSave.SuperTip = SuperToolTip4
        Me.btnSave.TabIndex = 27
        Me.btnSave.Text = "btnSave"
        '
        'btnListTrn
        '
        Me.btnListTrn.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnListTrn.ImageOptions.Image = My.Resources.Resources.Issuer
        Me.btnListTrn.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnListTrn.Location = New System.Drawing.Point(91, 2)
        Me.btnListTrn.Name = "btnListTrn"
        Me.btnListTrn.Size = New System.Drawing.Size(89, 60)
        ToolTipTitleItem5.Text = "Uploaded Transactions"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Click here to view the uploaded transactions and select the transaction you wish" &
    " to edit."
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.btnListTrn.SuperTip = SuperToolTip5
        Me.btnListTrn.TabIndex = 26
        Me.btnListTrn.Text = "btnListTrn"
        '
        'btnListHolding
        '
        Me.btnListHolding.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnListHolding.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnListHolding.ImageOptions.Image = My.Resources.Resources.List
        Me.btnListHolding.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnListHolding.Location = New System.Drawing.Point(2, 2)
        Me.btnListHolding.Name = "btnListHolding"
        Me.btnListHolding.Size = New System.Drawing.Size(89, 60)
        ToolTipTitleItem6.Text = "Holding Listing"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Click to show all the Fund hold this stock"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.btnListHolding.SuperTip = SuperToolTip6
        Me.btnListHolding.TabIndex = 25
        Me.btnListHolding.Text = "btnListHolding"
        '
        'UCRPFRADealEntry
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.spcFRA)
        Me.Name = "UCRPFRADealEntry"
        Me.Size = New System.Drawing.Size(893, 519)
        CType(Me.CalcAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spcFRA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.spcFRA.ResumeLayout(False)
        CType(Me.GcFRADetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GcFRADetails.ResumeLayout(False)
        Me.xtcFRA.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.calcFloatRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcTtlFaceValue.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbExcelBasis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcFixRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.txtEndMonth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStartMonth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpPayDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpPayDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDealDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDealDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEndPeriod.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEndPeriod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpStartPeriod.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpStartPeriod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAccDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.txtStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMonth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFloatIndex.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtValCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicFRA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSettCurr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCounterParty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbTranMode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFixFloat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelRemarks, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelRemarks.ResumeLayout(False)
        Me.PanelRemarks.PerformLayout()
        CType(Me.mmRemarks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcFRATransaction, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GcFRATransaction.ResumeLayout(False)
        CType(Me.gcFRA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvFRA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelButton.ResumeLayout(False)
        CType(Me.PanelInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelInfo.ResumeLayout(False)
        Me.PanelInfo.PerformLayout()
        CType(Me.dvpFRA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
