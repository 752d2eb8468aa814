Partial Class UcUTFMatchingEdit
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Me.pProcess = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.gvColTrnCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColFundName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColTranUnit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColValueDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColUpfrontCharge = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColBankCharges = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColNetProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lblSettleGroup = New DevExpress.XtraEditors.LabelControl()
        Me.txtSettleGroup = New DevExpress.XtraEditors.TextEdit()
        Me.gvColUTFTrnID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.grpTotal = New DevExpress.XtraEditors.GroupControl()
        Me.calcSumGSTAmount = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.calcSumCpgUpFrAmt = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.calcSumNetInvAmt = New DevExpress.XtraEditors.CalcEdit()
        Me.calcSumBankCharges = New DevExpress.XtraEditors.CalcEdit()
        Me.calcSumServiceFee = New DevExpress.XtraEditors.CalcEdit()
        Me.calcSumUpfrontRebate = New DevExpress.XtraEditors.CalcEdit()
        Me.calcSumUpfrontCharge = New DevExpress.XtraEditors.CalcEdit()
        Me.calcSumGrossProceed = New DevExpress.XtraEditors.CalcEdit()
        Me.calcSumUnits = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblSumNetInvAmt = New DevExpress.XtraEditors.LabelControl()
        Me.lblSumServiceFee = New DevExpress.XtraEditors.LabelControl()
        Me.lblSumBankCharges = New DevExpress.XtraEditors.LabelControl()
        Me.lblSumUpfrontCharge = New DevExpress.XtraEditors.LabelControl()
        Me.lblSumGProceed = New DevExpress.XtraEditors.LabelControl()
        Me.lblSumUnits = New DevExpress.XtraEditors.LabelControl()
        Me.grpDate = New DevExpress.XtraEditors.GroupControl()
        Me.lblSettleDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpSettleDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblValueDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpValueDate = New DevExpress.XtraEditors.DateEdit()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.LblStockName = New DevExpress.XtraEditors.LabelControl()
        Me.txtStockName = New DevExpress.XtraEditors.TextEdit()
        Me.chkOvrGridPrice = New DevExpress.XtraEditors.CheckEdit()
        Me.chkDisableGridCalc = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LblOrderID = New DevExpress.XtraEditors.LabelControl()
        Me.calcFinalPrice = New DevExpress.XtraEditors.CalcEdit()
        Me.cmbTrnCode = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.cmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblPrice = New DevExpress.XtraEditors.LabelControl()
        Me.txtOrderID = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.lblCPCode = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblAccountType = New DevExpress.XtraEditors.LabelControl()
        Me.cmbAccountType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.CmbTranMode = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbCPCode = New FendarenControls.FendarenLookUpEdit()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColSettleDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColSettleCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColTranPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColUpfrontRebate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColCpgUpFrAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColServiceFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColNetInvAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColGSTAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColPRSOriUTFID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Grid_Data = New DevExpress.XtraGrid.GridControl()
        Me.pHeader = New System.Windows.Forms.Panel()
        Me.LblBookingProcessScreen = New DevExpress.XtraEditors.LabelControl()
        Me.LblBookingProcess = New DevExpress.XtraEditors.LabelControl()
        Me.dvpCashAcc = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpNonCash = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpCP = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.pProcess, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pProcess.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.txtSettleGroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.grpTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpTotal.SuspendLayout()
        CType(Me.calcSumGSTAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcSumCpgUpFrAmt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcSumNetInvAmt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcSumBankCharges.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcSumServiceFee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcSumUpfrontRebate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcSumUpfrontCharge.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcSumGrossProceed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcSumUnits.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDate.SuspendLayout()
        CType(Me.dtpSettleDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpValueDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.txtStockName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOvrGridPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDisableGridCalc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcFinalPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTrnCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOrderID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.cmbAccountType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbTranMode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCPCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid_Data, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pHeader.SuspendLayout()
        CType(Me.dvpCashAcc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpNonCash, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpCP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pProcess
        '
        Me.pProcess.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pProcess.Controls.Add(Me.BtnSave)
        Me.pProcess.Dock = System.Windows.Forms.DockStyle.Right
        Me.pProcess.Location = New System.Drawing.Point(811, 2)
        Me.pProcess.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.pProcess.Name = "pProcess"
        Me.pProcess.Size = New System.Drawing.Size(342, 78)
        Me.pProcess.TabIndex = 2
        '
        'BtnSave
        '
        Me.BtnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSave.ImageOptions.Image = My.Resources.Resources.Fendaren_Save
        Me.BtnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnSave.Location = New System.Drawing.Point(234, 0)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(108, 78)
        Me.BtnSave.TabIndex = 20
        Me.BtnSave.Text = "BtnSave"
        '
        'gvColTrnCode
        '
        Me.gvColTrnCode.Caption = "Transaction Code"
        Me.gvColTrnCode.FieldName = "qTrnCode"
        Me.gvColTrnCode.MinWidth = 22
        Me.gvColTrnCode.Name = "gvColTrnCode"
        Me.gvColTrnCode.OptionsColumn.AllowEdit = False
        Me.gvColTrnCode.Visible = True
        Me.gvColTrnCode.VisibleIndex = 2
        Me.gvColTrnCode.Width = 87
        '
        'gvColFundCode
        '
        Me.gvColFundCode.Caption = "Port. Fund Code"
        Me.gvColFundCode.FieldName = "qFundCode"
        Me.gvColFundCode.MinWidth = 22
        Me.gvColFundCode.Name = "gvColFundCode"
        Me.gvColFundCode.OptionsColumn.AllowEdit = False
        Me.gvColFundCode.Visible = True
        Me.gvColFundCode.VisibleIndex = 3
        Me.gvColFundCode.Width = 87
        '
        'gvColFundName
        '
        Me.gvColFundName.Caption = "Port. Fund Name"
        Me.gvColFundName.FieldName = "FundName"
        Me.gvColFundName.MinWidth = 24
        Me.gvColFundName.Name = "gvColFundName"
        Me.gvColFundName.OptionsColumn.AllowEdit = False
        Me.gvColFundName.Visible = True
        Me.gvColFundName.VisibleIndex = 4
        Me.gvColFundName.Width = 94
        '
        'gvColTranUnit
        '
        Me.gvColTranUnit.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColTranUnit.AppearanceCell.Options.UseBackColor = True
        Me.gvColTranUnit.Caption = "Units"
        Me.gvColTranUnit.DisplayFormat.FormatString = "{0:n4}"
        Me.gvColTranUnit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColTranUnit.FieldName = "TranUnit"
        Me.gvColTranUnit.MinWidth = 22
        Me.gvColTranUnit.Name = "gvColTranUnit"
        Me.gvColTranUnit.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, DevExpress.Data.SummaryMode.AllRows, "TranUnit", "{0:n4}")})
        Me.gvColTranUnit.Visible = True
        Me.gvColTranUnit.VisibleIndex = 9
        Me.gvColTranUnit.Width = 87
        '
        'gvColProceed
        '
        Me.gvColProceed.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColProceed.AppearanceCell.Options.UseBackColor = True
        Me.gvColProceed.Caption = "Gross Proceed"
        Me.gvColProceed.DisplayFormat.FormatString = "{0:n}"
        Me.gvColProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColProceed.FieldName = "GrossProceed"
        Me.gvColProceed.MinWidth = 22
        Me.gvColProceed.Name = "gvColProceed"
        Me.gvColProceed.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, DevExpress.Data.SummaryMode.AllRows, "GrossProceed", "{0:n2}", "2")})
        Me.gvColProceed.Visible = True
        Me.gvColProceed.VisibleIndex = 11
        Me.gvColProceed.Width = 87
        '
        'gvColTradeDate
        '
        Me.gvColTradeDate.Caption = "Trade Date"
        Me.gvColTradeDate.FieldName = "TradeDate"
        Me.gvColTradeDate.MinWidth = 22
        Me.gvColTradeDate.Name = "gvColTradeDate"
        Me.gvColTradeDate.OptionsColumn.AllowEdit = False
        Me.gvColTradeDate.Visible = True
        Me.gvColTradeDate.VisibleIndex = 5
        Me.gvColTradeDate.Width = 87
        '
        'gvColValueDate
        '
        Me.gvColValueDate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColValueDate.AppearanceCell.Options.UseBackColor = True
        Me.gvColValueDate.Caption = "Value Date"
        Me.gvColValueDate.FieldName = "ValueDate"
        Me.gvColValueDate.MinWidth = 22
        Me.gvColValueDate.Name = "gvColValueDate"
        Me.gvColValueDate.Visible = True
        Me.gvColValueDate.VisibleIndex = 7
        Me.gvColValueDate.Width = 87
        '
        'gvColUpfrontCharge
        '
        Me.gvColUpfrontCharge.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColUpfrontCharge.AppearanceCell.Options.UseBackColor = True
        Me.gvColUpfrontCharge.Caption = "Upfront Charge | Exit Fee"
        Me.gvColUpfrontCharge.DisplayFormat.FormatString = "{0:n}"
        Me.gvColUpfrontCharge.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColUpfrontCharge.FieldName = "UpfrontCharge"
        Me.gvColUpfrontCharge.MinWidth = 22
        Me.gvColUpfrontCharge.Name = "gvColUpfrontCharge"
        Me.gvColUpfrontCharge.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, DevExpress.Data.SummaryMode.AllRows, "UpfrontCharge", "{0:n2}", "3")})
        Me.gvColUpfrontCharge.Visible = True
        Me.gvColUpfrontCharge.VisibleIndex = 12
        Me.gvColUpfrontCharge.Width = 87
        '
        'gvColBankCharges
        '
        Me.gvColBankCharges.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColBankCharges.AppearanceCell.Options.UseBackColor = True
        Me.gvColBankCharges.Caption = "Other Fee"
        Me.gvColBankCharges.DisplayFormat.FormatString = "{0:n}"
        Me.gvColBankCharges.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColBankCharges.FieldName = "BankCharges"
        Me.gvColBankCharges.MinWidth = 22
        Me.gvColBankCharges.Name = "gvColBankCharges"
        Me.gvColBankCharges.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, DevExpress.Data.SummaryMode.AllRows, "BankCharges", "SUM={0:n}")})
        Me.gvColBankCharges.Visible = True
        Me.gvColBankCharges.VisibleIndex = 15
        Me.gvColBankCharges.Width = 87
        '
        'gvColNetProceed
        '
        Me.gvColNetProceed.Caption = "Net Proceed"
        Me.gvColNetProceed.DisplayFormat.FormatString = "{0:n}"
        Me.gvColNetProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColNetProceed.FieldName = "NetProceed"
        Me.gvColNetProceed.MinWidth = 22
        Me.gvColNetProceed.Name = "gvColNetProceed"
        Me.gvColNetProceed.OptionsColumn.AllowEdit = False
        Me.gvColNetProceed.Width = 87
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.pProcess)
        Me.PanelControl1.Controls.Add(Me.lblSettleGroup)
        Me.PanelControl1.Controls.Add(Me.txtSettleGroup)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 706)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1155, 82)
        Me.PanelControl1.TabIndex = 34
        '
        'lblSettleGroup
        '
        Me.lblSettleGroup.Location = New System.Drawing.Point(30, 14)
        Me.lblSettleGroup.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.lblSettleGroup.Name = "lblSettleGroup"
        Me.lblSettleGroup.Size = New System.Drawing.Size(80, 16)
        Me.lblSettleGroup.TabIndex = 20
        Me.lblSettleGroup.Text = "lblSettleGroup"
        '
        'txtSettleGroup
        '
        Me.txtSettleGroup.Location = New System.Drawing.Point(160, 10)
        Me.txtSettleGroup.Margin = New System.Windows.Forms.Padding(2)
        Me.txtSettleGroup.Name = "txtSettleGroup"
        Me.txtSettleGroup.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSettleGroup.Properties.Appearance.Options.UseBackColor = True
        Me.txtSettleGroup.Size = New System.Drawing.Size(303, 22)
        Me.txtSettleGroup.TabIndex = 20
        '
        'gvColUTFTrnID
        '
        Me.gvColUTFTrnID.Caption = "UTF Tran ID"
        Me.gvColUTFTrnID.FieldName = "qUTFTrnID"
        Me.gvColUTFTrnID.MinWidth = 22
        Me.gvColUTFTrnID.Name = "gvColUTFTrnID"
        Me.gvColUTFTrnID.OptionsColumn.AllowEdit = False
        Me.gvColUTFTrnID.Visible = True
        Me.gvColUTFTrnID.VisibleIndex = 1
        Me.gvColUTFTrnID.Width = 87
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.grpTotal)
        Me.PanelControl2.Controls.Add(Me.grpDate)
        Me.PanelControl2.Controls.Add(Me.GroupControl1)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 78)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1155, 305)
        Me.PanelControl2.TabIndex = 31
        '
        'grpTotal
        '
        Me.grpTotal.Controls.Add(Me.calcSumGSTAmount)
        Me.grpTotal.Controls.Add(Me.LabelControl5)
        Me.grpTotal.Controls.Add(Me.calcSumCpgUpFrAmt)
        Me.grpTotal.Controls.Add(Me.LabelControl3)
        Me.grpTotal.Controls.Add(Me.calcSumNetInvAmt)
        Me.grpTotal.Controls.Add(Me.calcSumBankCharges)
        Me.grpTotal.Controls.Add(Me.calcSumServiceFee)
        Me.grpTotal.Controls.Add(Me.calcSumUpfrontRebate)
        Me.grpTotal.Controls.Add(Me.calcSumUpfrontCharge)
        Me.grpTotal.Controls.Add(Me.calcSumGrossProceed)
        Me.grpTotal.Controls.Add(Me.calcSumUnits)
        Me.grpTotal.Controls.Add(Me.LabelControl2)
        Me.grpTotal.Controls.Add(Me.lblSumNetInvAmt)
        Me.grpTotal.Controls.Add(Me.lblSumServiceFee)
        Me.grpTotal.Controls.Add(Me.lblSumBankCharges)
        Me.grpTotal.Controls.Add(Me.lblSumUpfrontCharge)
        Me.grpTotal.Controls.Add(Me.lblSumGProceed)
        Me.grpTotal.Controls.Add(Me.lblSumUnits)
        Me.grpTotal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpTotal.Location = New System.Drawing.Point(781, 2)
        Me.grpTotal.Margin = New System.Windows.Forms.Padding(2)
        Me.grpTotal.Name = "grpTotal"
        Me.grpTotal.Size = New System.Drawing.Size(372, 301)
        Me.grpTotal.TabIndex = 28
        Me.grpTotal.Text = "Summary"
        '
        'calcSumGSTAmount
        '
        Me.calcSumGSTAmount.Location = New System.Drawing.Point(164, 236)
        Me.calcSumGSTAmount.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.calcSumGSTAmount.Name = "calcSumGSTAmount"
        Me.calcSumGSTAmount.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcSumGSTAmount.Properties.Appearance.Options.UseBackColor = True
        Me.calcSumGSTAmount.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.calcSumGSTAmount.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcSumGSTAmount.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcSumGSTAmount.Properties.MaskSettings.Set("mask", "n2")
        Me.calcSumGSTAmount.Properties.MaskSettings.Set("hideInsignificantZeros", False)
        Me.calcSumGSTAmount.Properties.MaskSettings.Set("autoHideDecimalSeparator", Nothing)
        Me.calcSumGSTAmount.Properties.UseMaskAsDisplayFormat = True
        Me.calcSumGSTAmount.Size = New System.Drawing.Size(158, 22)
        Me.calcSumGSTAmount.TabIndex = 18
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(16, 239)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(107, 16)
        Me.LabelControl5.TabIndex = 35
        Me.LabelControl5.Text = "Total Tax Amount:"
        '
        'calcSumCpgUpFrAmt
        '
        Me.calcSumCpgUpFrAmt.Location = New System.Drawing.Point(166, 151)
        Me.calcSumCpgUpFrAmt.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.calcSumCpgUpFrAmt.Name = "calcSumCpgUpFrAmt"
        Me.calcSumCpgUpFrAmt.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcSumCpgUpFrAmt.Properties.Appearance.Options.UseBackColor = True
        Me.calcSumCpgUpFrAmt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.calcSumCpgUpFrAmt.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcSumCpgUpFrAmt.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcSumCpgUpFrAmt.Properties.MaskSettings.Set("mask", "n2")
        Me.calcSumCpgUpFrAmt.Properties.MaskSettings.Set("hideInsignificantZeros", False)
        Me.calcSumCpgUpFrAmt.Properties.MaskSettings.Set("autoHideDecimalSeparator", Nothing)
        Me.calcSumCpgUpFrAmt.Properties.UseMaskAsDisplayFormat = True
        Me.calcSumCpgUpFrAmt.Size = New System.Drawing.Size(158, 22)
        Me.calcSumCpgUpFrAmt.TabIndex = 15
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(16, 158)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(141, 16)
        Me.LabelControl3.TabIndex = 33
        Me.LabelControl3.Text = "Total Campaign Upfront:"
        '
        'calcSumNetInvAmt
        '
        Me.calcSumNetInvAmt.Location = New System.Drawing.Point(164, 263)
        Me.calcSumNetInvAmt.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.calcSumNetInvAmt.Name = "calcSumNetInvAmt"
        Me.calcSumNetInvAmt.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcSumNetInvAmt.Properties.Appearance.Options.UseBackColor = True
        Me.calcSumNetInvAmt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.calcSumNetInvAmt.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcSumNetInvAmt.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcSumNetInvAmt.Properties.MaskSettings.Set("mask", "n2")
        Me.calcSumNetInvAmt.Properties.MaskSettings.Set("hideInsignificantZeros", False)
        Me.calcSumNetInvAmt.Properties.MaskSettings.Set("autoHideDecimalSeparator", Nothing)
        Me.calcSumNetInvAmt.Properties.UseMaskAsDisplayFormat = True
        Me.calcSumNetInvAmt.Size = New System.Drawing.Size(158, 22)
        Me.calcSumNetInvAmt.TabIndex = 19
        '
        'calcSumBankCharges
        '
        Me.calcSumBankCharges.Location = New System.Drawing.Point(164, 206)
        Me.calcSumBankCharges.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.calcSumBankCharges.Name = "calcSumBankCharges"
        Me.calcSumBankCharges.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcSumBankCharges.Properties.Appearance.Options.UseBackColor = True
        Me.calcSumBankCharges.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.calcSumBankCharges.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcSumBankCharges.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcSumBankCharges.Properties.MaskSettings.Set("mask", "n2")
        Me.calcSumBankCharges.Properties.MaskSettings.Set("hideInsignificantZeros", False)
        Me.calcSumBankCharges.Properties.MaskSettings.Set("autoHideDecimalSeparator", Nothing)
        Me.calcSumBankCharges.Properties.UseMaskAsDisplayFormat = True
        Me.calcSumBankCharges.Size = New System.Drawing.Size(158, 22)
        Me.calcSumBankCharges.TabIndex = 17
        '
        'calcSumServiceFee
        '
        Me.calcSumServiceFee.Location = New System.Drawing.Point(166, 178)
        Me.calcSumServiceFee.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.calcSumServiceFee.Name = "calcSumServiceFee"
        Me.calcSumServiceFee.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcSumServiceFee.Properties.Appearance.Options.UseBackColor = True
        Me.calcSumServiceFee.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.calcSumServiceFee.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcSumServiceFee.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcSumServiceFee.Properties.MaskSettings.Set("mask", "n2")
        Me.calcSumServiceFee.Properties.MaskSettings.Set("hideInsignificantZeros", False)
        Me.calcSumServiceFee.Properties.MaskSettings.Set("autoHideDecimalSeparator", Nothing)
        Me.calcSumServiceFee.Properties.UseMaskAsDisplayFormat = True
        Me.calcSumServiceFee.Size = New System.Drawing.Size(158, 22)
        Me.calcSumServiceFee.TabIndex = 16
        '
        'calcSumUpfrontRebate
        '
        Me.calcSumUpfrontRebate.Location = New System.Drawing.Point(166, 121)
        Me.calcSumUpfrontRebate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.calcSumUpfrontRebate.Name = "calcSumUpfrontRebate"
        Me.calcSumUpfrontRebate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcSumUpfrontRebate.Properties.Appearance.Options.UseBackColor = True
        Me.calcSumUpfrontRebate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.calcSumUpfrontRebate.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcSumUpfrontRebate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcSumUpfrontRebate.Properties.MaskSettings.Set("mask", "n2")
        Me.calcSumUpfrontRebate.Properties.MaskSettings.Set("hideInsignificantZeros", False)
        Me.calcSumUpfrontRebate.Properties.MaskSettings.Set("autoHideDecimalSeparator", Nothing)
        Me.calcSumUpfrontRebate.Properties.UseMaskAsDisplayFormat = True
        Me.calcSumUpfrontRebate.Size = New System.Drawing.Size(158, 22)
        Me.calcSumUpfrontRebate.TabIndex = 14
        '
        'calcSumUpfrontCharge
        '
        Me.calcSumUpfrontCharge.Location = New System.Drawing.Point(166, 95)
        Me.calcSumUpfrontCharge.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.calcSumUpfrontCharge.Name = "calcSumUpfrontCharge"
        Me.calcSumUpfrontCharge.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcSumUpfrontCharge.Properties.Appearance.Options.UseBackColor = True
        Me.calcSumUpfrontCharge.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.calcSumUpfrontCharge.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcSumUpfrontCharge.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcSumUpfrontCharge.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcSumUpfrontCharge.Properties.MaskSettings.Set("mask", "n2")
        Me.calcSumUpfrontCharge.Properties.MaskSettings.Set("hideInsignificantZeros", False)
        Me.calcSumUpfrontCharge.Properties.MaskSettings.Set("autoHideDecimalSeparator", Nothing)
        Me.calcSumUpfrontCharge.Properties.UseMaskAsDisplayFormat = True
        Me.calcSumUpfrontCharge.Size = New System.Drawing.Size(158, 22)
        Me.calcSumUpfrontCharge.TabIndex = 13
        '
        'calcSumGrossProceed
        '
        Me.calcSumGrossProceed.Location = New System.Drawing.Point(166, 66)
        Me.calcSumGrossProceed.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.calcSumGrossProceed.Name = "calcSumGrossProceed"
        Me.calcSumGrossProceed.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcSumGrossProceed.Properties.Appearance.Options.UseBackColor = True
        Me.calcSumGrossProceed.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.calcSumGrossProceed.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcSumGrossProceed.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcSumGrossProceed.Properties.MaskSettings.Set("mask", "n2")
        Me.calcSumGrossProceed.Properties.MaskSettings.Set("hideInsignificantZeros", False)
        Me.calcSumGrossProceed.Properties.MaskSettings.Set("autoHideDecimalSeparator", Nothing)
        Me.calcSumGrossProceed.Properties.MaskSettings.Set("valueAfterDelete", Nothing)
        Me.calcSumGrossProceed.Properties.UseMaskAsDisplayFormat = True
        Me.calcSumGrossProceed.Size = New System.Drawing.Size(158, 22)
        Me.calcSumGrossProceed.TabIndex = 12
        '
        'calcSumUnits
        '
        Me.calcSumUnits.Location = New System.Drawing.Point(166, 39)
        Me.calcSumUnits.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.calcSumUnits.Name = "calcSumUnits"
        Me.calcSumUnits.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcSumUnits.Properties.Appearance.Options.UseBackColor = True
        Me.calcSumUnits.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.calcSumUnits.Properties.DisplayFormat.FormatString = "#,##0.0000;(#,##0.0000);0.0000"
        Me.calcSumUnits.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcSumUnits.Properties.MaskSettings.Set("mask", "n4")
        Me.calcSumUnits.Properties.MaskSettings.Set("hideInsignificantZeros", False)
        Me.calcSumUnits.Properties.MaskSettings.Set("autoHideDecimalSeparator", Nothing)
        Me.calcSumUnits.Properties.UseMaskAsDisplayFormat = True
        Me.calcSumUnits.Size = New System.Drawing.Size(158, 22)
        Me.calcSumUnits.TabIndex = 11
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(18, 124)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(124, 16)
        Me.LabelControl2.TabIndex = 31
        Me.LabelControl2.Text = "Total Upfront Rebate:"
        '
        'lblSumNetInvAmt
        '
        Me.lblSumNetInvAmt.Location = New System.Drawing.Point(16, 267)
        Me.lblSumNetInvAmt.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.lblSumNetInvAmt.Name = "lblSumNetInvAmt"
        Me.lblSumNetInvAmt.Size = New System.Drawing.Size(130, 16)
        Me.lblSumNetInvAmt.TabIndex = 29
        Me.lblSumNetInvAmt.Text = "Total Net Inv. Amount:"
        '
        'lblSumServiceFee
        '
        Me.lblSumServiceFee.Location = New System.Drawing.Point(18, 182)
        Me.lblSumServiceFee.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.lblSumServiceFee.Name = "lblSumServiceFee"
        Me.lblSumServiceFee.Size = New System.Drawing.Size(105, 16)
        Me.lblSumServiceFee.TabIndex = 28
        Me.lblSumServiceFee.Text = "Total Service Fee:"
        '
        'lblSumBankCharges
        '
        Me.lblSumBankCharges.Location = New System.Drawing.Point(18, 209)
        Me.lblSumBankCharges.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.lblSumBankCharges.Name = "lblSumBankCharges"
        Me.lblSumBankCharges.Size = New System.Drawing.Size(95, 16)
        Me.lblSumBankCharges.TabIndex = 27
        Me.lblSumBankCharges.Text = "Total Other Fee:"
        '
        'lblSumUpfrontCharge
        '
        Me.lblSumUpfrontCharge.Location = New System.Drawing.Point(18, 98)
        Me.lblSumUpfrontCharge.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.lblSumUpfrontCharge.Name = "lblSumUpfrontCharge"
        Me.lblSumUpfrontCharge.Size = New System.Drawing.Size(125, 16)
        Me.lblSumUpfrontCharge.TabIndex = 26
        Me.lblSumUpfrontCharge.Text = "Total Upfront Charge:"
        '
        'lblSumGProceed
        '
        Me.lblSumGProceed.Location = New System.Drawing.Point(16, 70)
        Me.lblSumGProceed.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.lblSumGProceed.Name = "lblSumGProceed"
        Me.lblSumGProceed.Size = New System.Drawing.Size(137, 16)
        Me.lblSumGProceed.TabIndex = 25
        Me.lblSumGProceed.Text = "Total Gross Investment:"
        '
        'lblSumUnits
        '
        Me.lblSumUnits.Location = New System.Drawing.Point(18, 44)
        Me.lblSumUnits.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.lblSumUnits.Name = "lblSumUnits"
        Me.lblSumUnits.Size = New System.Drawing.Size(66, 16)
        Me.lblSumUnits.TabIndex = 24
        Me.lblSumUnits.Text = "Total Units:"
        '
        'grpDate
        '
        Me.grpDate.Controls.Add(Me.lblSettleDate)
        Me.grpDate.Controls.Add(Me.dtpSettleDate)
        Me.grpDate.Controls.Add(Me.lblValueDate)
        Me.grpDate.Controls.Add(Me.dtpValueDate)
        Me.grpDate.Dock = System.Windows.Forms.DockStyle.Left
        Me.grpDate.Location = New System.Drawing.Point(491, 2)
        Me.grpDate.Margin = New System.Windows.Forms.Padding(2)
        Me.grpDate.Name = "grpDate"
        Me.grpDate.Size = New System.Drawing.Size(290, 301)
        Me.grpDate.TabIndex = 29
        Me.grpDate.Text = "Dates"
        '
        'lblSettleDate
        '
        Me.lblSettleDate.Location = New System.Drawing.Point(16, 78)
        Me.lblSettleDate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblSettleDate.Name = "lblSettleDate"
        Me.lblSettleDate.Size = New System.Drawing.Size(68, 16)
        Me.lblSettleDate.TabIndex = 26
        Me.lblSettleDate.Text = "Settle Date:"
        '
        'dtpSettleDate
        '
        Me.dtpSettleDate.EditValue = Nothing
        Me.dtpSettleDate.Location = New System.Drawing.Point(115, 71)
        Me.dtpSettleDate.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.dtpSettleDate.Name = "dtpSettleDate"
        Me.dtpSettleDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpSettleDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpSettleDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.dtpSettleDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpSettleDate.Size = New System.Drawing.Size(158, 22)
        ToolTipTitleItem1.Text = "Value Date"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Please Enter Value Date"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.dtpSettleDate.SuperTip = SuperToolTip1
        Me.dtpSettleDate.TabIndex = 10
        '
        'lblValueDate
        '
        Me.lblValueDate.Location = New System.Drawing.Point(16, 43)
        Me.lblValueDate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblValueDate.Name = "lblValueDate"
        Me.lblValueDate.Size = New System.Drawing.Size(67, 16)
        Me.lblValueDate.TabIndex = 26
        Me.lblValueDate.Text = "Value Date:"
        '
        'dtpValueDate
        '
        Me.dtpValueDate.EditValue = Nothing
        Me.dtpValueDate.Location = New System.Drawing.Point(115, 39)
        Me.dtpValueDate.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.dtpValueDate.Name = "dtpValueDate"
        Me.dtpValueDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpValueDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpValueDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.dtpValueDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpValueDate.Size = New System.Drawing.Size(158, 22)
        ToolTipTitleItem2.Text = "Value Date"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Please Enter Value Date"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.dtpValueDate.SuperTip = SuperToolTip2
        Me.dtpValueDate.TabIndex = 9
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.PanelControl4)
        Me.GroupControl1.Controls.Add(Me.PanelControl3)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupControl1.Location = New System.Drawing.Point(2, 2)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(489, 301)
        Me.GroupControl1.TabIndex = 27
        Me.GroupControl1.Text = "Filter Criteria"
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.LblStockName)
        Me.PanelControl4.Controls.Add(Me.txtStockName)
        Me.PanelControl4.Controls.Add(Me.chkOvrGridPrice)
        Me.PanelControl4.Controls.Add(Me.chkDisableGridCalc)
        Me.PanelControl4.Controls.Add(Me.LabelControl4)
        Me.PanelControl4.Controls.Add(Me.LblOrderID)
        Me.PanelControl4.Controls.Add(Me.calcFinalPrice)
        Me.PanelControl4.Controls.Add(Me.cmbTrnCode)
        Me.PanelControl4.Controls.Add(Me.LblStockCode)
        Me.PanelControl4.Controls.Add(Me.cmbStockCode)
        Me.PanelControl4.Controls.Add(Me.lblPrice)
        Me.PanelControl4.Controls.Add(Me.txtOrderID)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl4.Location = New System.Drawing.Point(2, 142)
        Me.PanelControl4.Margin = New System.Windows.Forms.Padding(2)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(485, 157)
        Me.PanelControl4.TabIndex = 36
        '
        'LblStockName
        '
        Me.LblStockName.Location = New System.Drawing.Point(34, 98)
        Me.LblStockName.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblStockName.Name = "LblStockName"
        Me.LblStockName.Size = New System.Drawing.Size(80, 16)
        Me.LblStockName.TabIndex = 38
        Me.LblStockName.Text = "LblStockName"
        '
        'txtStockName
        '
        Me.txtStockName.Location = New System.Drawing.Point(162, 96)
        Me.txtStockName.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtStockName.Name = "txtStockName"
        Me.txtStockName.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtStockName.Properties.Appearance.Options.UseBackColor = True
        Me.txtStockName.Size = New System.Drawing.Size(309, 22)
        ToolTipTitleItem4.Text = "Stock Code"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Please Select Stock Code"
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        SuperToolTip3.Items.Add(ToolTipItem4)
        Me.txtStockName.SuperTip = SuperToolTip3
        Me.txtStockName.TabIndex = 37
        '
        'chkOvrGridPrice
        '
        Me.chkOvrGridPrice.Location = New System.Drawing.Point(340, 126)
        Me.chkOvrGridPrice.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.chkOvrGridPrice.Name = "chkOvrGridPrice"
        Me.chkOvrGridPrice.Properties.Caption = "Overwrite Grid Price"
        Me.chkOvrGridPrice.Size = New System.Drawing.Size(147, 21)
        Me.chkOvrGridPrice.TabIndex = 36
        '
        'chkDisableGridCalc
        '
        Me.chkDisableGridCalc.Location = New System.Drawing.Point(341, 14)
        Me.chkDisableGridCalc.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.chkDisableGridCalc.Name = "chkDisableGridCalc"
        Me.chkDisableGridCalc.Properties.Caption = "Disable Auto Calc."
        Me.chkDisableGridCalc.Size = New System.Drawing.Size(130, 21)
        Me.chkDisableGridCalc.TabIndex = 35
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(33, 15)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(109, 16)
        Me.LabelControl4.TabIndex = 34
        Me.LabelControl4.Text = "Transaction Code :"
        '
        'LblOrderID
        '
        Me.LblOrderID.Location = New System.Drawing.Point(34, 42)
        Me.LblOrderID.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblOrderID.Name = "LblOrderID"
        Me.LblOrderID.Size = New System.Drawing.Size(61, 16)
        Me.LblOrderID.TabIndex = 33
        Me.LblOrderID.Text = "LblOrderID"
        '
        'calcFinalPrice
        '
        Me.calcFinalPrice.Location = New System.Drawing.Point(162, 124)
        Me.calcFinalPrice.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.calcFinalPrice.Name = "calcFinalPrice"
        Me.calcFinalPrice.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcFinalPrice.Properties.Appearance.Options.UseBackColor = True
        Me.calcFinalPrice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.calcFinalPrice.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcFinalPrice.Properties.MaskSettings.Set("mask", "f6")
        Me.calcFinalPrice.Properties.MaskSettings.Set("hideInsignificantZeros", False)
        Me.calcFinalPrice.Properties.MaskSettings.Set("autoHideDecimalSeparator", Nothing)
        Me.calcFinalPrice.Properties.UseMaskAsDisplayFormat = True
        Me.calcFinalPrice.Size = New System.Drawing.Size(158, 22)
        Me.calcFinalPrice.TabIndex = 7
        '
        'cmbTrnCode
        '
        Me.cmbTrnCode.Location = New System.Drawing.Point(163, 14)
        Me.cmbTrnCode.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmbTrnCode.Name = "cmbTrnCode"
        Me.cmbTrnCode.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmbTrnCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbTrnCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cmbTrnCode.Properties.Items.AddRange(New Object() {"Purchase", "Sale", "Switch In", "Switch Out", "Transfer In", "Transfer Out"})
        Me.cmbTrnCode.Size = New System.Drawing.Size(158, 22)
        Me.cmbTrnCode.TabIndex = 3
        '
        'LblStockCode
        '
        Me.LblStockCode.Location = New System.Drawing.Point(34, 69)
        Me.LblStockCode.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblStockCode.Name = "LblStockCode"
        Me.LblStockCode.Size = New System.Drawing.Size(76, 16)
        Me.LblStockCode.TabIndex = 16
        Me.LblStockCode.Text = "LblStockCode"
        '
        'cmbStockCode
        '
        Me.cmbStockCode.Location = New System.Drawing.Point(162, 66)
        Me.cmbStockCode.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmbStockCode.Name = "cmbStockCode"
        Me.cmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmbStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbStockCode.Properties.DropDownRows = 8
        Me.cmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbStockCode.Properties.HotTrackItems = False
        Me.cmbStockCode.Properties.NullText = ""
        Me.cmbStockCode.Properties.PopupWidth = 407
        Me.cmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbStockCode.Size = New System.Drawing.Size(158, 22)
        ToolTipTitleItem5.Text = "Stock Code"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Please Select Stock Code"
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        SuperToolTip4.Items.Add(ToolTipItem5)
        Me.cmbStockCode.SuperTip = SuperToolTip4
        Me.cmbStockCode.TabIndex = 6
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpCashAcc.SetValidationRule(Me.cmbStockCode, ConditionValidationRule1)
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpNonCash.SetValidationRule(Me.cmbStockCode, ConditionValidationRule2)
        '
        'lblPrice
        '
        Me.lblPrice.Location = New System.Drawing.Point(34, 127)
        Me.lblPrice.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.lblPrice.Name = "lblPrice"
        Me.lblPrice.Size = New System.Drawing.Size(41, 16)
        Me.lblPrice.TabIndex = 18
        Me.lblPrice.Text = "lblPrice"
        '
        'txtOrderID
        '
        Me.txtOrderID.Location = New System.Drawing.Point(162, 39)
        Me.txtOrderID.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtOrderID.Name = "txtOrderID"
        Me.txtOrderID.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtOrderID.Properties.Appearance.Options.UseBackColor = True
        Me.txtOrderID.Size = New System.Drawing.Size(158, 22)
        ToolTipTitleItem3.Text = "Stock Code"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Please Select Stock Code"
        SuperToolTip5.Items.Add(ToolTipTitleItem3)
        SuperToolTip5.Items.Add(ToolTipItem3)
        Me.txtOrderID.SuperTip = SuperToolTip5
        Me.txtOrderID.TabIndex = 32
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.lblCPCode)
        Me.PanelControl3.Controls.Add(Me.LabelControl1)
        Me.PanelControl3.Controls.Add(Me.lblAccountType)
        Me.PanelControl3.Controls.Add(Me.cmbAccountType)
        Me.PanelControl3.Controls.Add(Me.CmbTranMode)
        Me.PanelControl3.Controls.Add(Me.btnSearch)
        Me.PanelControl3.Controls.Add(Me.cmbCPCode)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(2, 28)
        Me.PanelControl3.Margin = New System.Windows.Forms.Padding(2)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(485, 114)
        Me.PanelControl3.TabIndex = 35
        '
        'lblCPCode
        '
        Me.lblCPCode.Location = New System.Drawing.Point(33, 75)
        Me.lblCPCode.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.lblCPCode.Name = "lblCPCode"
        Me.lblCPCode.Size = New System.Drawing.Size(57, 16)
        Me.lblCPCode.TabIndex = 29
        Me.lblCPCode.Text = "lblCPCode"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(33, 44)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(111, 16)
        Me.LabelControl1.TabIndex = 28
        Me.LabelControl1.Text = "Tran. Type | Code:"
        '
        'lblAccountType
        '
        Me.lblAccountType.Location = New System.Drawing.Point(33, 16)
        Me.lblAccountType.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblAccountType.Name = "lblAccountType"
        Me.lblAccountType.Size = New System.Drawing.Size(50, 16)
        Me.lblAccountType.TabIndex = 24
        Me.lblAccountType.Text = "Account:"
        '
        'cmbAccountType
        '
        Me.cmbAccountType.Location = New System.Drawing.Point(163, 11)
        Me.cmbAccountType.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmbAccountType.Name = "cmbAccountType"
        Me.cmbAccountType.Properties.Appearance.BackColor = System.Drawing.Color.LightGreen
        Me.cmbAccountType.Properties.Appearance.Options.UseBackColor = True
        Me.cmbAccountType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cmbAccountType.Properties.Items.AddRange(New Object() {"CASH", "PRS", "EPF"})
        Me.cmbAccountType.Size = New System.Drawing.Size(108, 22)
        Me.cmbAccountType.TabIndex = 1
        '
        'CmbTranMode
        '
        Me.CmbTranMode.Location = New System.Drawing.Point(163, 39)
        Me.CmbTranMode.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CmbTranMode.Name = "CmbTranMode"
        Me.CmbTranMode.Properties.Appearance.BackColor = System.Drawing.Color.LightGreen
        Me.CmbTranMode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbTranMode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CmbTranMode.Properties.Items.AddRange(New Object() {"Order", "Switch", "Transfer"})
        Me.CmbTranMode.Size = New System.Drawing.Size(108, 22)
        Me.CmbTranMode.TabIndex = 2
        '
        'btnSearch
        '
        Me.btnSearch.ImageOptions.Image = My.Resources.Resources.Fendaren_Search
        Me.btnSearch.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSearch.Location = New System.Drawing.Point(352, 43)
        Me.btnSearch.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(52, 46)
        Me.btnSearch.TabIndex = 8
        '
        'cmbCPCode
        '
        Me.cmbCPCode.Location = New System.Drawing.Point(163, 71)
        Me.cmbCPCode.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmbCPCode.Name = "cmbCPCode"
        Me.cmbCPCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCPCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCPCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbCPCode.Properties.DropDownRows = 8
        Me.cmbCPCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbCPCode.Properties.HotTrackItems = False
        Me.cmbCPCode.Properties.NullText = ""
        Me.cmbCPCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCPCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbCPCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCPCode.Size = New System.Drawing.Size(158, 22)
        Me.cmbCPCode.TabIndex = 5
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpCashAcc.SetValidationRule(Me.cmbCPCode, ConditionValidationRule3)
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpNonCash.SetValidationRule(Me.cmbCPCode, ConditionValidationRule4)
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpCP.SetValidationRule(Me.cmbCPCode, ConditionValidationRule5)
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColUTFTrnID, Me.gvColTrnCode, Me.gvColFundCode, Me.gvColFundName, Me.gvColTradeDate, Me.gvColValueDate, Me.gvColSettleDate, Me.gvColSettleCurrency, Me.gvColTranUnit, Me.gvColTranPrice, Me.gvColProceed, Me.gvColUpfrontCharge, Me.gvColUpfrontRebate, Me.gvColCpgUpFrAmt, Me.gvColBankCharges, Me.gvColServiceFee, Me.gvColNetInvAmt, Me.gvColGSTAmount, Me.gvColNetProceed, Me.gvColPRSOriUTFID})
        Me.GridView.DetailHeight = 430
        StyleFormatCondition1.Appearance.BackColor = System.Drawing.Color.LightCyan
        StyleFormatCondition1.Appearance.Options.UseBackColor = True
        StyleFormatCondition1.ApplyToRow = True
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition1.Value1 = "U"
        Me.GridView.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1})
        Me.GridView.GridControl = Me.Grid_Data
        Me.GridView.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TranUnit", Me.gvColTranUnit, "{0:n}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "GrossProceed", Me.gvColProceed, "{0:n}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "UpfrontCharge", Me.gvColUpfrontCharge, "{0:n}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "BankCharges", Me.gvColBankCharges, "{0:n}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "NetInvAmt", Me.gvColNetInvAmt, "{0:n}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "UpfrontRebate", Me.gvColUpfrontRebate, "{0:n}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ServiceFee", Me.gvColServiceFee, "{0:n}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "NetProceed", Me.gvColNetProceed, "{0:n}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CpgUpFrAmt", Me.gvColCpgUpFrAmt, "{0:n}")})
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsSelection.MultiSelect = True
        Me.GridView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.GridView.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView.OptionsView.ColumnAutoWidth = False
        Me.GridView.OptionsView.ShowFooter = True
        '
        'gvColSettleDate
        '
        Me.gvColSettleDate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColSettleDate.AppearanceCell.Options.UseBackColor = True
        Me.gvColSettleDate.Caption = "Settle Date"
        Me.gvColSettleDate.FieldName = "SettleDate"
        Me.gvColSettleDate.MinWidth = 23
        Me.gvColSettleDate.Name = "gvColSettleDate"
        Me.gvColSettleDate.Visible = True
        Me.gvColSettleDate.VisibleIndex = 8
        Me.gvColSettleDate.Width = 87
        '
        'gvColSettleCurrency
        '
        Me.gvColSettleCurrency.Caption = "Currency"
        Me.gvColSettleCurrency.FieldName = "SettleCurrency"
        Me.gvColSettleCurrency.MinWidth = 23
        Me.gvColSettleCurrency.Name = "gvColSettleCurrency"
        Me.gvColSettleCurrency.Visible = True
        Me.gvColSettleCurrency.VisibleIndex = 6
        Me.gvColSettleCurrency.Width = 87
        '
        'gvColTranPrice
        '
        Me.gvColTranPrice.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColTranPrice.AppearanceCell.Options.UseBackColor = True
        Me.gvColTranPrice.Caption = "Price"
        Me.gvColTranPrice.FieldName = "TranPrice"
        Me.gvColTranPrice.MinWidth = 23
        Me.gvColTranPrice.Name = "gvColTranPrice"
        Me.gvColTranPrice.Visible = True
        Me.gvColTranPrice.VisibleIndex = 10
        Me.gvColTranPrice.Width = 87
        '
        'gvColUpfrontRebate
        '
        Me.gvColUpfrontRebate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColUpfrontRebate.AppearanceCell.Options.UseBackColor = True
        Me.gvColUpfrontRebate.Caption = "Upfront Rebate"
        Me.gvColUpfrontRebate.DisplayFormat.FormatString = "{0:n}"
        Me.gvColUpfrontRebate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColUpfrontRebate.FieldName = "UpfrontRebate"
        Me.gvColUpfrontRebate.MinWidth = 23
        Me.gvColUpfrontRebate.Name = "gvColUpfrontRebate"
        Me.gvColUpfrontRebate.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, DevExpress.Data.SummaryMode.AllRows, "UpfrontRebate", "SUM={0:n}")})
        Me.gvColUpfrontRebate.Visible = True
        Me.gvColUpfrontRebate.VisibleIndex = 13
        Me.gvColUpfrontRebate.Width = 87
        '
        'gvColCpgUpFrAmt
        '
        Me.gvColCpgUpFrAmt.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColCpgUpFrAmt.AppearanceCell.Options.UseBackColor = True
        Me.gvColCpgUpFrAmt.Caption = "Campaign Upfront"
        Me.gvColCpgUpFrAmt.DisplayFormat.FormatString = "{0:n}"
        Me.gvColCpgUpFrAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColCpgUpFrAmt.FieldName = "CpgUpFrAmt"
        Me.gvColCpgUpFrAmt.MinWidth = 23
        Me.gvColCpgUpFrAmt.Name = "gvColCpgUpFrAmt"
        Me.gvColCpgUpFrAmt.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, DevExpress.Data.SummaryMode.AllRows, "CpgUpFrAmt", "SUM={0:n}")})
        Me.gvColCpgUpFrAmt.Visible = True
        Me.gvColCpgUpFrAmt.VisibleIndex = 14
        Me.gvColCpgUpFrAmt.Width = 87
        '
        'gvColServiceFee
        '
        Me.gvColServiceFee.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColServiceFee.AppearanceCell.Options.UseBackColor = True
        Me.gvColServiceFee.Caption = "Switch | Transfer Fee"
        Me.gvColServiceFee.DisplayFormat.FormatString = "{0:n}"
        Me.gvColServiceFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColServiceFee.FieldName = "ServiceFee"
        Me.gvColServiceFee.MinWidth = 23
        Me.gvColServiceFee.Name = "gvColServiceFee"
        Me.gvColServiceFee.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, DevExpress.Data.SummaryMode.AllRows, "ServiceFee", "{0:n2}", "5")})
        Me.gvColServiceFee.Visible = True
        Me.gvColServiceFee.VisibleIndex = 16
        Me.gvColServiceFee.Width = 52
        '
        'gvColNetInvAmt
        '
        Me.gvColNetInvAmt.Caption = "Net Inv. Amount"
        Me.gvColNetInvAmt.DisplayFormat.FormatString = "{0:n}"
        Me.gvColNetInvAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColNetInvAmt.FieldName = "NetInvAmt"
        Me.gvColNetInvAmt.MinWidth = 23
        Me.gvColNetInvAmt.Name = "gvColNetInvAmt"
        Me.gvColNetInvAmt.OptionsColumn.AllowEdit = False
        Me.gvColNetInvAmt.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, DevExpress.Data.SummaryMode.AllRows, "NetInvAmt", "{0:n2}", "6")})
        Me.gvColNetInvAmt.Visible = True
        Me.gvColNetInvAmt.VisibleIndex = 17
        Me.gvColNetInvAmt.Width = 52
        '
        'gvColGSTAmount
        '
        Me.gvColGSTAmount.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColGSTAmount.AppearanceCell.Options.UseBackColor = True
        Me.gvColGSTAmount.Caption = "Tax Amount"
        Me.gvColGSTAmount.DisplayFormat.FormatString = "{0:n}"
        Me.gvColGSTAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColGSTAmount.FieldName = "GSTAmount"
        Me.gvColGSTAmount.MinWidth = 24
        Me.gvColGSTAmount.Name = "gvColGSTAmount"
        Me.gvColGSTAmount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, DevExpress.Data.SummaryMode.AllRows, "GSTAmount", "{0:n2}")})
        Me.gvColGSTAmount.Visible = True
        Me.gvColGSTAmount.VisibleIndex = 18
        Me.gvColGSTAmount.Width = 94
        '
        'gvColPRSOriUTFID
        '
        Me.gvColPRSOriUTFID.Caption = "PRS ID"
        Me.gvColPRSOriUTFID.FieldName = "PRSOriUTFID"
        Me.gvColPRSOriUTFID.MinWidth = 23
        Me.gvColPRSOriUTFID.Name = "gvColPRSOriUTFID"
        Me.gvColPRSOriUTFID.Width = 87
        '
        'Grid_Data
        '
        Me.Grid_Data.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid_Data.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.Grid_Data.Location = New System.Drawing.Point(0, 383)
        Me.Grid_Data.MainView = Me.GridView
        Me.Grid_Data.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.Grid_Data.Name = "Grid_Data"
        Me.Grid_Data.Size = New System.Drawing.Size(1155, 323)
        Me.Grid_Data.TabIndex = 19
        Me.Grid_Data.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'pHeader
        '
        Me.pHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.pHeader.Controls.Add(Me.LblBookingProcessScreen)
        Me.pHeader.Controls.Add(Me.LblBookingProcess)
        Me.pHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pHeader.Location = New System.Drawing.Point(0, 0)
        Me.pHeader.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.pHeader.Name = "pHeader"
        Me.pHeader.Size = New System.Drawing.Size(1155, 78)
        Me.pHeader.TabIndex = 30
        '
        'LblBookingProcessScreen
        '
        Me.LblBookingProcessScreen.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBookingProcessScreen.Appearance.ForeColor = System.Drawing.Color.White
        Me.LblBookingProcessScreen.Appearance.Options.UseFont = True
        Me.LblBookingProcessScreen.Appearance.Options.UseForeColor = True
        Me.LblBookingProcessScreen.Location = New System.Drawing.Point(21, 34)
        Me.LblBookingProcessScreen.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblBookingProcessScreen.Name = "LblBookingProcessScreen"
        Me.LblBookingProcessScreen.Size = New System.Drawing.Size(206, 20)
        Me.LblBookingProcessScreen.TabIndex = 1
        Me.LblBookingProcessScreen.Text = "UTF Matching Edit Process Screen"
        '
        'LblBookingProcess
        '
        Me.LblBookingProcess.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBookingProcess.Appearance.ForeColor = System.Drawing.Color.White
        Me.LblBookingProcess.Appearance.Options.UseFont = True
        Me.LblBookingProcess.Appearance.Options.UseForeColor = True
        Me.LblBookingProcess.Location = New System.Drawing.Point(21, 2)
        Me.LblBookingProcess.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblBookingProcess.Name = "LblBookingProcess"
        Me.LblBookingProcess.Size = New System.Drawing.Size(221, 28)
        Me.LblBookingProcess.TabIndex = 0
        Me.LblBookingProcess.Text = "UTF Matching Edit Process"
        '
        'UcUTFMatchingEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Grid_Data)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.pHeader)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "UcUTFMatchingEdit"
        Me.Size = New System.Drawing.Size(1155, 788)
        CType(Me.pProcess, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pProcess.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.txtSettleGroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.grpTotal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpTotal.ResumeLayout(False)
        Me.grpTotal.PerformLayout()
        CType(Me.calcSumGSTAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcSumCpgUpFrAmt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcSumNetInvAmt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcSumBankCharges.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcSumServiceFee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcSumUpfrontRebate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcSumUpfrontCharge.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcSumGrossProceed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcSumUnits.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDate.ResumeLayout(False)
        Me.grpDate.PerformLayout()
        CType(Me.dtpSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSettleDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpValueDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.PanelControl4.PerformLayout()
        CType(Me.txtStockName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOvrGridPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDisableGridCalc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcFinalPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTrnCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOrderID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.cmbAccountType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbTranMode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCPCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid_Data, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pHeader.ResumeLayout(False)
        Me.pHeader.PerformLayout()
        CType(Me.dvpCashAcc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpNonCash, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpCP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
