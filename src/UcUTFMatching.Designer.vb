Partial Class UcUTFMatching
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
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
        Me.grpUI = New DevExpress.XtraEditors.GroupControl()
        Me.meStockName_UI = New DevExpress.XtraEditors.MemoEdit()
        Me.lblSettleDate_UI = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.dtpSettleDate_UI = New DevExpress.XtraEditors.DateEdit()
        Me.lblValueDate_UI = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.dtpValueDate_UI = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbStockCode_UI = New FendarenControls.FendarenLookUpEdit()
        Me.cmbTrnCode_UI = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.calcFinalPrice_UI = New DevExpress.XtraEditors.CalcEdit()
        Me.grpDate = New DevExpress.XtraEditors.GroupControl()
        Me.meStockName = New DevExpress.XtraEditors.MemoEdit()
        Me.lblSettleDate = New DevExpress.XtraEditors.LabelControl()
        Me.LblStockName = New DevExpress.XtraEditors.LabelControl()
        Me.dtpSettleDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblValueDate = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.dtpValueDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.cmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.cmbTrnCode = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblPrice = New DevExpress.XtraEditors.LabelControl()
        Me.calcFinalPrice = New DevExpress.XtraEditors.CalcEdit()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.chkDisableGridCalc = New DevExpress.XtraEditors.CheckEdit()
        Me.txtOrderID = New DevExpress.XtraEditors.TextEdit()
        Me.LblOrderID = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.lblAccountType = New DevExpress.XtraEditors.LabelControl()
        Me.cmbCPCode = New FendarenControls.FendarenLookUpEdit()
        Me.btnSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.lblCPCode = New DevExpress.XtraEditors.LabelControl()
        Me.CmbTranMode = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbAccountType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColSettleDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColSettleCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColTranPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColUpfrontRebate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColCpgUpFrAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColServiceFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColNetInvAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColPRSOriUTFID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColGSTAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Grid_Data = New DevExpress.XtraGrid.GridControl()
        Me.pHeader = New System.Windows.Forms.Panel()
        Me.LblBookingProcessScreen = New DevExpress.XtraEditors.LabelControl()
        Me.LblBookingProcess = New DevExpress.XtraEditors.LabelControl()
        Me.dvpCashAcc = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpCP = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpUI = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.pProcess, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pProcess.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.txtSettleGroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.grpUI, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpUI.SuspendLayout()
        CType(Me.meStockName_UI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSettleDate_UI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSettleDate_UI.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpValueDate_UI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpValueDate_UI.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStockCode_UI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTrnCode_UI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcFinalPrice_UI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDate.SuspendLayout()
        CType(Me.meStockName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSettleDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpValueDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTrnCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcFinalPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.chkDisableGridCalc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOrderID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.cmbCPCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbTranMode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbAccountType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid_Data, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pHeader.SuspendLayout()
        CType(Me.dvpCashAcc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpCP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpUI, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pProcess
        '
        Me.pProcess.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pProcess.Controls.Add(Me.BtnSave)
        Me.pProcess.Dock = System.Windows.Forms.DockStyle.Right
        Me.pProcess.Location = New System.Drawing.Point(826, 2)
        Me.pProcess.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.pProcess.Name = "pProcess"
        Me.pProcess.Size = New System.Drawing.Size(342, 76)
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
        Me.BtnSave.Size = New System.Drawing.Size(108, 76)
        Me.BtnSave.TabIndex = 22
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
        Me.gvColTrnCode.Width = 140
        '
        'gvColFundCode
        '
        Me.gvColFundCode.Caption = "Port. Fund Code"
        Me.gvColFundCode.FieldName = "qFundCode"
        Me.gvColFundCode.MinWidth = 22
        Me.gvColFundCode.Name = "gvColFundCode"
        Me.gvColFundCode.OptionsColumn.AllowEdit = False
        Me.gvColFundCode.Visible = True
        Me.gvColFundCode.VisibleIndex = 2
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
        Me.gvColFundName.VisibleIndex = 3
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
        Me.gvColTranUnit.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, DevExpress.Data.SummaryMode.Mixed, "TranUnit", "{0:n4}")})
        Me.gvColTranUnit.Visible = True
        Me.gvColTranUnit.VisibleIndex = 8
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
        Me.gvColProceed.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, DevExpress.Data.SummaryMode.Mixed, "GrossProceed", "{0:n2}")})
        Me.gvColProceed.Visible = True
        Me.gvColProceed.VisibleIndex = 10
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
        Me.gvColTradeDate.VisibleIndex = 4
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
        Me.gvColValueDate.VisibleIndex = 6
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
        Me.gvColUpfrontCharge.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, DevExpress.Data.SummaryMode.Mixed, "UpfrontCharge", "{0:n2}")})
        Me.gvColUpfrontCharge.Visible = True
        Me.gvColUpfrontCharge.VisibleIndex = 11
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
        Me.gvColBankCharges.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, DevExpress.Data.SummaryMode.Mixed, "BankCharges", "{0:n2}")})
        Me.gvColBankCharges.Visible = True
        Me.gvColBankCharges.VisibleIndex = 14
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
        Me.gvColNetProceed.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, DevExpress.Data.SummaryMode.Mixed, "NetProceed", "{0:n2}")})
        Me.gvColNetProceed.Width = 87
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.pProcess)
        Me.PanelControl1.Controls.Add(Me.lblSettleGroup)
        Me.PanelControl1.Controls.Add(Me.txtSettleGroup)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 708)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1170, 80)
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
        Me.txtSettleGroup.TabIndex = 21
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
        Me.PanelControl2.Controls.Add(Me.grpUI)
        Me.PanelControl2.Controls.Add(Me.grpDate)
        Me.PanelControl2.Controls.Add(Me.GroupControl1)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 65)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1170, 240)
        Me.PanelControl2.TabIndex = 31
        '
        'grpUI
        '
        Me.grpUI.Controls.Add(Me.meStockName_UI)
        Me.grpUI.Controls.Add(Me.lblSettleDate_UI)
        Me.grpUI.Controls.Add(Me.LabelControl7)
        Me.grpUI.Controls.Add(Me.dtpSettleDate_UI)
        Me.grpUI.Controls.Add(Me.lblValueDate_UI)
        Me.grpUI.Controls.Add(Me.LabelControl9)
        Me.grpUI.Controls.Add(Me.dtpValueDate_UI)
        Me.grpUI.Controls.Add(Me.LabelControl10)
        Me.grpUI.Controls.Add(Me.cmbStockCode_UI)
        Me.grpUI.Controls.Add(Me.cmbTrnCode_UI)
        Me.grpUI.Controls.Add(Me.LabelControl11)
        Me.grpUI.Controls.Add(Me.calcFinalPrice_UI)
        Me.grpUI.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpUI.Location = New System.Drawing.Point(777, 2)
        Me.grpUI.Margin = New System.Windows.Forms.Padding(2)
        Me.grpUI.Name = "grpUI"
        Me.grpUI.Size = New System.Drawing.Size(391, 236)
        Me.grpUI.TabIndex = 18
        Me.grpUI.Text = "Details"
        '
        'meStockName_UI
        '
        Me.meStockName_UI.Enabled = False
        Me.meStockName_UI.Location = New System.Drawing.Point(139, 93)
        Me.meStockName_UI.Margin = New System.Windows.Forms.Padding(4)
        Me.meStockName_UI.Name = "meStockName_UI"
        Me.meStockName_UI.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.meStockName_UI.Properties.Appearance.Options.UseBackColor = True
        Me.meStockName_UI.Size = New System.Drawing.Size(229, 42)
        Me.meStockName_UI.TabIndex = 15
        '
        'lblSettleDate_UI
        '
        Me.lblSettleDate_UI.Location = New System.Drawing.Point(22, 198)
        Me.lblSettleDate_UI.Margin = New System.Windows.Forms.Padding(4)
        Me.lblSettleDate_UI.Name = "lblSettleDate_UI"
        Me.lblSettleDate_UI.Size = New System.Drawing.Size(68, 16)
        Me.lblSettleDate_UI.TabIndex = 43
        Me.lblSettleDate_UI.Text = "Settle Date:"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(23, 103)
        Me.LabelControl7.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(73, 16)
        Me.LabelControl7.TabIndex = 47
        Me.LabelControl7.Text = "Stock Name:"
        '
        'dtpSettleDate_UI
        '
        Me.dtpSettleDate_UI.EditValue = Nothing
        Me.dtpSettleDate_UI.Location = New System.Drawing.Point(139, 195)
        Me.dtpSettleDate_UI.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.dtpSettleDate_UI.Name = "dtpSettleDate_UI"
        Me.dtpSettleDate_UI.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpSettleDate_UI.Properties.Appearance.Options.UseBackColor = True
        Me.dtpSettleDate_UI.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpSettleDate_UI.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpSettleDate_UI.Size = New System.Drawing.Size(158, 22)
        ToolTipTitleItem1.Text = "Value Date"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Please Enter Value Date"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.dtpSettleDate_UI.SuperTip = SuperToolTip1
        Me.dtpSettleDate_UI.TabIndex = 18
        '
        'lblValueDate_UI
        '
        Me.lblValueDate_UI.Location = New System.Drawing.Point(23, 172)
        Me.lblValueDate_UI.Margin = New System.Windows.Forms.Padding(4)
        Me.lblValueDate_UI.Name = "lblValueDate_UI"
        Me.lblValueDate_UI.Size = New System.Drawing.Size(67, 16)
        Me.lblValueDate_UI.TabIndex = 44
        Me.lblValueDate_UI.Text = "Value Date:"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(23, 43)
        Me.LabelControl9.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(104, 16)
        Me.LabelControl9.TabIndex = 45
        Me.LabelControl9.Text = "Transaction Type:"
        '
        'dtpValueDate_UI
        '
        Me.dtpValueDate_UI.EditValue = Nothing
        Me.dtpValueDate_UI.Location = New System.Drawing.Point(139, 169)
        Me.dtpValueDate_UI.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.dtpValueDate_UI.Name = "dtpValueDate_UI"
        Me.dtpValueDate_UI.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpValueDate_UI.Properties.Appearance.Options.UseBackColor = True
        Me.dtpValueDate_UI.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpValueDate_UI.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpValueDate_UI.Size = New System.Drawing.Size(158, 22)
        ToolTipTitleItem2.Text = "Value Date"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Please Enter Value Date"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.dtpValueDate_UI.SuperTip = SuperToolTip2
        Me.dtpValueDate_UI.TabIndex = 17
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(23, 74)
        Me.LabelControl10.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(69, 16)
        Me.LabelControl10.TabIndex = 41
        Me.LabelControl10.Text = "Stock Code:"
        '
        'cmbStockCode_UI
        '
        Me.cmbStockCode_UI.Enabled = False
        Me.cmbStockCode_UI.Location = New System.Drawing.Point(139, 67)
        Me.cmbStockCode_UI.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbStockCode_UI.Name = "cmbStockCode_UI"
        Me.cmbStockCode_UI.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmbStockCode_UI.Properties.Appearance.Options.UseBackColor = True
        Me.cmbStockCode_UI.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbStockCode_UI.Properties.DropDownRows = 8
        Me.cmbStockCode_UI.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbStockCode_UI.Properties.HotTrackItems = False
        Me.cmbStockCode_UI.Properties.NullText = ""
        Me.cmbStockCode_UI.Properties.PopupWidth = 407
        Me.cmbStockCode_UI.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbStockCode_UI.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbStockCode_UI.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbStockCode_UI.Size = New System.Drawing.Size(158, 22)
        ToolTipTitleItem3.Text = "Stock Code"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Please Select Stock Code"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.cmbStockCode_UI.SuperTip = SuperToolTip3
        Me.cmbStockCode_UI.TabIndex = 14
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpUI.SetValidationRule(Me.cmbStockCode_UI, ConditionValidationRule1)
        '
        'cmbTrnCode_UI
        '
        Me.cmbTrnCode_UI.Enabled = False
        Me.cmbTrnCode_UI.Location = New System.Drawing.Point(139, 38)
        Me.cmbTrnCode_UI.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbTrnCode_UI.Name = "cmbTrnCode_UI"
        Me.cmbTrnCode_UI.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbTrnCode_UI.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTrnCode_UI.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbTrnCode_UI.Properties.Appearance.Options.UseBackColor = True
        Me.cmbTrnCode_UI.Properties.Appearance.Options.UseFont = True
        Me.cmbTrnCode_UI.Properties.Appearance.Options.UseForeColor = True
        Me.cmbTrnCode_UI.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTrnCode_UI.Properties.Items.AddRange(New Object() {"Purchase", "Sale", "Switch In", "Switch Out", "Transfer In", "Transfer Out"})
        Me.cmbTrnCode_UI.Size = New System.Drawing.Size(198, 22)
        Me.cmbTrnCode_UI.TabIndex = 13
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(23, 144)
        Me.LabelControl11.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(33, 16)
        Me.LabelControl11.TabIndex = 42
        Me.LabelControl11.Text = "Price:"
        '
        'calcFinalPrice_UI
        '
        Me.calcFinalPrice_UI.Location = New System.Drawing.Point(139, 141)
        Me.calcFinalPrice_UI.Margin = New System.Windows.Forms.Padding(4)
        Me.calcFinalPrice_UI.Name = "calcFinalPrice_UI"
        Me.calcFinalPrice_UI.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcFinalPrice_UI.Properties.Appearance.Options.UseBackColor = True
        Me.calcFinalPrice_UI.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcFinalPrice_UI.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcFinalPrice_UI.Properties.MaskSettings.Set("mask", "n6")
        Me.calcFinalPrice_UI.Properties.MaskSettings.Set("hideInsignificantZeros", False)
        Me.calcFinalPrice_UI.Properties.MaskSettings.Set("autoHideDecimalSeparator", Nothing)
        Me.calcFinalPrice_UI.Properties.UseMaskAsDisplayFormat = True
        Me.calcFinalPrice_UI.Size = New System.Drawing.Size(158, 22)
        Me.calcFinalPrice_UI.TabIndex = 16
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule2.ErrorText = "This value is not valid"
        ConditionValidationRule2.Value1 = 0.0R
        Me.dvpUI.SetValidationRule(Me.calcFinalPrice_UI, ConditionValidationRule2)
        '
        'grpDate
        '
        Me.grpDate.Controls.Add(Me.meStockName)
        Me.grpDate.Controls.Add(Me.lblSettleDate)
        Me.grpDate.Controls.Add(Me.LblStockName)
        Me.grpDate.Controls.Add(Me.dtpSettleDate)
        Me.grpDate.Controls.Add(Me.lblValueDate)
        Me.grpDate.Controls.Add(Me.LabelControl5)
        Me.grpDate.Controls.Add(Me.dtpValueDate)
        Me.grpDate.Controls.Add(Me.LblStockCode)
        Me.grpDate.Controls.Add(Me.cmbStockCode)
        Me.grpDate.Controls.Add(Me.cmbTrnCode)
        Me.grpDate.Controls.Add(Me.lblPrice)
        Me.grpDate.Controls.Add(Me.calcFinalPrice)
        Me.grpDate.Dock = System.Windows.Forms.DockStyle.Left
        Me.grpDate.Location = New System.Drawing.Point(401, 2)
        Me.grpDate.Margin = New System.Windows.Forms.Padding(2)
        Me.grpDate.Name = "grpDate"
        Me.grpDate.Size = New System.Drawing.Size(376, 236)
        Me.grpDate.TabIndex = 29
        Me.grpDate.Text = "Details"
        '
        'meStockName
        '
        Me.meStockName.Enabled = False
        Me.meStockName.Location = New System.Drawing.Point(130, 93)
        Me.meStockName.Margin = New System.Windows.Forms.Padding(4)
        Me.meStockName.Name = "meStockName"
        Me.meStockName.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.meStockName.Properties.Appearance.Options.UseBackColor = True
        Me.meStockName.Size = New System.Drawing.Size(229, 42)
        Me.meStockName.TabIndex = 9
        '
        'lblSettleDate
        '
        Me.lblSettleDate.Location = New System.Drawing.Point(14, 198)
        Me.lblSettleDate.Margin = New System.Windows.Forms.Padding(4)
        Me.lblSettleDate.Name = "lblSettleDate"
        Me.lblSettleDate.Size = New System.Drawing.Size(68, 16)
        Me.lblSettleDate.TabIndex = 26
        Me.lblSettleDate.Text = "Settle Date:"
        '
        'LblStockName
        '
        Me.LblStockName.Location = New System.Drawing.Point(15, 100)
        Me.LblStockName.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblStockName.Name = "LblStockName"
        Me.LblStockName.Size = New System.Drawing.Size(80, 16)
        Me.LblStockName.TabIndex = 34
        Me.LblStockName.Text = "LblStockName"
        '
        'dtpSettleDate
        '
        Me.dtpSettleDate.EditValue = Nothing
        Me.dtpSettleDate.Location = New System.Drawing.Point(130, 195)
        Me.dtpSettleDate.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.dtpSettleDate.Name = "dtpSettleDate"
        Me.dtpSettleDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpSettleDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpSettleDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpSettleDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpSettleDate.Size = New System.Drawing.Size(158, 22)
        ToolTipTitleItem4.Text = "Value Date"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Please Enter Value Date"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.dtpSettleDate.SuperTip = SuperToolTip4
        Me.dtpSettleDate.TabIndex = 12
        '
        'lblValueDate
        '
        Me.lblValueDate.Location = New System.Drawing.Point(15, 172)
        Me.lblValueDate.Margin = New System.Windows.Forms.Padding(4)
        Me.lblValueDate.Name = "lblValueDate"
        Me.lblValueDate.Size = New System.Drawing.Size(67, 16)
        Me.lblValueDate.TabIndex = 26
        Me.lblValueDate.Text = "Value Date:"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(14, 43)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(104, 16)
        Me.LabelControl5.TabIndex = 30
        Me.LabelControl5.Text = "Transaction Type:"
        '
        'dtpValueDate
        '
        Me.dtpValueDate.EditValue = Nothing
        Me.dtpValueDate.Location = New System.Drawing.Point(130, 169)
        Me.dtpValueDate.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.dtpValueDate.Name = "dtpValueDate"
        Me.dtpValueDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpValueDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpValueDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpValueDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpValueDate.Size = New System.Drawing.Size(158, 22)
        ToolTipTitleItem5.Text = "Value Date"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Please Enter Value Date"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.dtpValueDate.SuperTip = SuperToolTip5
        Me.dtpValueDate.TabIndex = 11
        '
        'LblStockCode
        '
        Me.LblStockCode.Location = New System.Drawing.Point(14, 70)
        Me.LblStockCode.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblStockCode.Name = "LblStockCode"
        Me.LblStockCode.Size = New System.Drawing.Size(76, 16)
        Me.LblStockCode.TabIndex = 16
        Me.LblStockCode.Text = "LblStockCode"
        '
        'cmbStockCode
        '
        Me.cmbStockCode.Enabled = False
        Me.cmbStockCode.Location = New System.Drawing.Point(130, 67)
        Me.cmbStockCode.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbStockCode.Name = "cmbStockCode"
        Me.cmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmbStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbStockCode.Properties.DropDownRows = 8
        Me.cmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbStockCode.Properties.HotTrackItems = False
        Me.cmbStockCode.Properties.NullText = ""
        Me.cmbStockCode.Properties.PopupWidth = 407
        Me.cmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbStockCode.Size = New System.Drawing.Size(158, 22)
        ToolTipTitleItem6.Text = "Stock Code"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Please Select Stock Code"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.cmbStockCode.SuperTip = SuperToolTip6
        Me.cmbStockCode.TabIndex = 8
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpCashAcc.SetValidationRule(Me.cmbStockCode, ConditionValidationRule4)
        '
        'cmbTrnCode
        '
        Me.cmbTrnCode.Enabled = False
        Me.cmbTrnCode.Location = New System.Drawing.Point(130, 38)
        Me.cmbTrnCode.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbTrnCode.Name = "cmbTrnCode"
        Me.cmbTrnCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbTrnCode.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTrnCode.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbTrnCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbTrnCode.Properties.Appearance.Options.UseFont = True
        Me.cmbTrnCode.Properties.Appearance.Options.UseForeColor = True
        Me.cmbTrnCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTrnCode.Properties.Items.AddRange(New Object() {"Purchase", "Sale", "Switch In", "Switch Out", "Transfer In", "Transfer Out"})
        Me.cmbTrnCode.Size = New System.Drawing.Size(198, 22)
        Me.cmbTrnCode.TabIndex = 7
        '
        'lblPrice
        '
        Me.lblPrice.Location = New System.Drawing.Point(15, 144)
        Me.lblPrice.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.lblPrice.Name = "lblPrice"
        Me.lblPrice.Size = New System.Drawing.Size(41, 16)
        Me.lblPrice.TabIndex = 18
        Me.lblPrice.Text = "lblPrice"
        '
        'calcFinalPrice
        '
        Me.calcFinalPrice.Location = New System.Drawing.Point(130, 141)
        Me.calcFinalPrice.Margin = New System.Windows.Forms.Padding(4)
        Me.calcFinalPrice.Name = "calcFinalPrice"
        Me.calcFinalPrice.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcFinalPrice.Properties.Appearance.Options.UseBackColor = True
        Me.calcFinalPrice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcFinalPrice.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcFinalPrice.Properties.MaskSettings.Set("mask", "n6")
        Me.calcFinalPrice.Properties.MaskSettings.Set("hideInsignificantZeros", False)
        Me.calcFinalPrice.Properties.MaskSettings.Set("autoHideDecimalSeparator", Nothing)
        Me.calcFinalPrice.Properties.UseMaskAsDisplayFormat = True
        Me.calcFinalPrice.Size = New System.Drawing.Size(158, 22)
        Me.calcFinalPrice.TabIndex = 10
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule5.ErrorText = "This value is not valid"
        ConditionValidationRule5.Value1 = 0.0R
        Me.dvpCashAcc.SetValidationRule(Me.calcFinalPrice, ConditionValidationRule5)
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.PanelControl3)
        Me.GroupControl1.Controls.Add(Me.PanelControl4)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupControl1.Location = New System.Drawing.Point(2, 2)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(399, 236)
        Me.GroupControl1.TabIndex = 27
        Me.GroupControl1.Text = "Filter Criteria"
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.chkDisableGridCalc)
        Me.PanelControl3.Controls.Add(Me.txtOrderID)
        Me.PanelControl3.Controls.Add(Me.LblOrderID)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(2, 131)
        Me.PanelControl3.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(395, 103)
        Me.PanelControl3.TabIndex = 33
        '
        'chkDisableGridCalc
        '
        Me.chkDisableGridCalc.Location = New System.Drawing.Point(144, 47)
        Me.chkDisableGridCalc.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.chkDisableGridCalc.Name = "chkDisableGridCalc"
        Me.chkDisableGridCalc.Properties.Caption = "Disable Grid Calc."
        Me.chkDisableGridCalc.Size = New System.Drawing.Size(124, 21)
        Me.chkDisableGridCalc.TabIndex = 6
        '
        'txtOrderID
        '
        Me.txtOrderID.Enabled = False
        Me.txtOrderID.Location = New System.Drawing.Point(144, 15)
        Me.txtOrderID.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.txtOrderID.Name = "txtOrderID"
        Me.txtOrderID.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtOrderID.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOrderID.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtOrderID.Properties.Appearance.Options.UseBackColor = True
        Me.txtOrderID.Properties.Appearance.Options.UseFont = True
        Me.txtOrderID.Properties.Appearance.Options.UseForeColor = True
        Me.txtOrderID.Size = New System.Drawing.Size(198, 22)
        Me.txtOrderID.TabIndex = 5
        '
        'LblOrderID
        '
        Me.LblOrderID.Location = New System.Drawing.Point(14, 20)
        Me.LblOrderID.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblOrderID.Name = "LblOrderID"
        Me.LblOrderID.Size = New System.Drawing.Size(61, 16)
        Me.LblOrderID.TabIndex = 31
        Me.LblOrderID.Text = "LblOrderID"
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.lblAccountType)
        Me.PanelControl4.Controls.Add(Me.cmbCPCode)
        Me.PanelControl4.Controls.Add(Me.btnSearch)
        Me.PanelControl4.Controls.Add(Me.lblCPCode)
        Me.PanelControl4.Controls.Add(Me.CmbTranMode)
        Me.PanelControl4.Controls.Add(Me.LabelControl1)
        Me.PanelControl4.Controls.Add(Me.cmbAccountType)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl4.Location = New System.Drawing.Point(2, 28)
        Me.PanelControl4.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(395, 103)
        Me.PanelControl4.TabIndex = 34
        '
        'lblAccountType
        '
        Me.lblAccountType.Location = New System.Drawing.Point(14, 15)
        Me.lblAccountType.Margin = New System.Windows.Forms.Padding(4)
        Me.lblAccountType.Name = "lblAccountType"
        Me.lblAccountType.Size = New System.Drawing.Size(50, 16)
        Me.lblAccountType.TabIndex = 24
        Me.lblAccountType.Text = "Account:"
        '
        'cmbCPCode
        '
        Me.cmbCPCode.Location = New System.Drawing.Point(144, 66)
        Me.cmbCPCode.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbCPCode.Name = "cmbCPCode"
        Me.cmbCPCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCPCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCPCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbCPCode.Properties.DropDownRows = 8
        Me.cmbCPCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbCPCode.Properties.HotTrackItems = False
        Me.cmbCPCode.Properties.NullText = ""
        Me.cmbCPCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbCPCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbCPCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCPCode.Size = New System.Drawing.Size(158, 22)
        Me.cmbCPCode.TabIndex = 3
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpCashAcc.SetValidationRule(Me.cmbCPCode, ConditionValidationRule6)
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.dvpCP.SetValidationRule(Me.cmbCPCode, ConditionValidationRule7)
        '
        'btnSearch
        '
        Me.btnSearch.ImageOptions.Image = My.Resources.Resources.Fendaren_Search
        Me.btnSearch.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSearch.Location = New System.Drawing.Point(325, 42)
        Me.btnSearch.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(52, 46)
        Me.btnSearch.TabIndex = 4
        '
        'lblCPCode
        '
        Me.lblCPCode.Location = New System.Drawing.Point(14, 68)
        Me.lblCPCode.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.lblCPCode.Name = "lblCPCode"
        Me.lblCPCode.Size = New System.Drawing.Size(57, 16)
        Me.lblCPCode.TabIndex = 29
        Me.lblCPCode.Text = "lblCPCode"
        '
        'CmbTranMode
        '
        Me.CmbTranMode.Location = New System.Drawing.Point(144, 39)
        Me.CmbTranMode.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbTranMode.Name = "CmbTranMode"
        Me.CmbTranMode.Properties.Appearance.BackColor = System.Drawing.Color.LightGreen
        Me.CmbTranMode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbTranMode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbTranMode.Properties.Items.AddRange(New Object() {"Order", "Switch", "Transfer"})
        Me.CmbTranMode.Size = New System.Drawing.Size(108, 22)
        Me.CmbTranMode.TabIndex = 2
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(14, 43)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(104, 16)
        Me.LabelControl1.TabIndex = 28
        Me.LabelControl1.Text = "Transaction Type:"
        '
        'cmbAccountType
        '
        Me.cmbAccountType.Location = New System.Drawing.Point(144, 11)
        Me.cmbAccountType.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbAccountType.Name = "cmbAccountType"
        Me.cmbAccountType.Properties.Appearance.BackColor = System.Drawing.Color.LightGreen
        Me.cmbAccountType.Properties.Appearance.Options.UseBackColor = True
        Me.cmbAccountType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbAccountType.Properties.Items.AddRange(New Object() {"CASH", "PRS", "EPF"})
        Me.cmbAccountType.Size = New System.Drawing.Size(108, 22)
        Me.cmbAccountType.TabIndex = 1
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColUTFTrnID, Me.gvColTrnCode, Me.gvColFundCode, Me.gvColFundName, Me.gvColTradeDate, Me.gvColValueDate, Me.gvColSettleDate, Me.gvColSettleCurrency, Me.gvColTranUnit, Me.gvColTranPrice, Me.gvColProceed, Me.gvColUpfrontCharge, Me.gvColUpfrontRebate, Me.gvColCpgUpFrAmt, Me.gvColBankCharges, Me.gvColServiceFee, Me.gvColNetInvAmt, Me.gvColNetProceed, Me.gvColPRSOriUTFID, Me.gvColGSTAmount})
        Me.GridView.DetailHeight = 430
        StyleFormatCondition1.Appearance.BackColor = System.Drawing.Color.LightCyan
        StyleFormatCondition1.Appearance.Options.UseBackColor = True
        StyleFormatCondition1.ApplyToRow = True
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition1.Value1 = "U"
        Me.GridView.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1})
        Me.GridView.GridControl = Me.Grid_Data
        Me.GridView.GroupCount = 1
        Me.GridView.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TranUnit", Me.gvColTranUnit, "{0:n}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "GrossProceed", Me.gvColProceed, "{0:n}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "UpfrontCharge", Me.gvColUpfrontCharge, "{0:n}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "BankCharges", Me.gvColBankCharges, "{0:n}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "NetInvAmt", Me.gvColNetInvAmt, "{0:n}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "UpfrontRebate", Me.gvColUpfrontRebate, "{0:n}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ServiceFee", Me.gvColServiceFee, "{0:n}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "NetProceed", Me.gvColNetProceed, "{0:n}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CpgUpFrAmt", Me.gvColCpgUpFrAmt, "{0:n}")})
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsEditForm.PopupEditFormWidth = 933
        Me.GridView.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridView.OptionsSelection.MultiSelect = True
        Me.GridView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.GridView.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.True
        Me.GridView.OptionsView.ColumnAutoWidth = False
        Me.GridView.OptionsView.ShowFooter = True
        Me.GridView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gvColTrnCode, DevExpress.Data.ColumnSortOrder.Descending)})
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
        Me.gvColSettleDate.VisibleIndex = 7
        Me.gvColSettleDate.Width = 87
        '
        'gvColSettleCurrency
        '
        Me.gvColSettleCurrency.Caption = "Currency"
        Me.gvColSettleCurrency.FieldName = "SettleCurrency"
        Me.gvColSettleCurrency.MinWidth = 23
        Me.gvColSettleCurrency.Name = "gvColSettleCurrency"
        Me.gvColSettleCurrency.Visible = True
        Me.gvColSettleCurrency.VisibleIndex = 5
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
        Me.gvColTranPrice.VisibleIndex = 9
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
        Me.gvColUpfrontRebate.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, DevExpress.Data.SummaryMode.Mixed, "UpfrontRebate", "{0:n2}")})
        Me.gvColUpfrontRebate.Visible = True
        Me.gvColUpfrontRebate.VisibleIndex = 12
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
        Me.gvColCpgUpFrAmt.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, DevExpress.Data.SummaryMode.Mixed, "CpgUpFrAmt", "{0:n2}")})
        Me.gvColCpgUpFrAmt.Visible = True
        Me.gvColCpgUpFrAmt.VisibleIndex = 13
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
        Me.gvColServiceFee.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, DevExpress.Data.SummaryMode.Mixed, "ServiceFee", "{0:n2}")})
        Me.gvColServiceFee.Visible = True
        Me.gvColServiceFee.VisibleIndex = 15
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
        Me.gvColNetInvAmt.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, DevExpress.Data.SummaryMode.Mixed, "NetInvAmt", "{0:n2}")})
        Me.gvColNetInvAmt.Visible = True
        Me.gvColNetInvAmt.VisibleIndex = 16
        Me.gvColNetInvAmt.Width = 52
        '
        'gvColPRSOriUTFID
        '
        Me.gvColPRSOriUTFID.Caption = "PRS ID"
        Me.gvColPRSOriUTFID.FieldName = "PRSOriUTFID"
        Me.gvColPRSOriUTFID.MinWidth = 23
        Me.gvColPRSOriUTFID.Name = "gvColPRSOriUTFID"
        Me.gvColPRSOriUTFID.Width = 87
        '
        'gvColGSTAmount
        '
        Me.gvColGSTAmount.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColGSTAmount.AppearanceCell.Options.UseBackColor = True
        Me.gvColGSTAmount.Caption = "Tax Amount"
        Me.gvColGSTAmount.DisplayFormat.FormatString = "{0:n}"
        Me.gvColGSTAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColGSTAmount.FieldName = "GSTAmount"
        Me.gvColGSTAmount.MinWidth = 25
        Me.gvColGSTAmount.Name = "gvColGSTAmount"
        Me.gvColGSTAmount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, DevExpress.Data.SummaryMode.Mixed, "GSTAmount", "{0:n2}")})
        Me.gvColGSTAmount.Visible = True
        Me.gvColGSTAmount.VisibleIndex = 17
        Me.gvColGSTAmount.Width = 94
        '
        'Grid_Data
        '
        Me.Grid_Data.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid_Data.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.Grid_Data.Location = New System.Drawing.Point(0, 305)
        Me.Grid_Data.MainView = Me.GridView
        Me.Grid_Data.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.Grid_Data.Name = "Grid_Data"
        Me.Grid_Data.Size = New System.Drawing.Size(1170, 403)
        Me.Grid_Data.TabIndex = 20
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
        Me.pHeader.Size = New System.Drawing.Size(1170, 65)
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
        Me.LblBookingProcessScreen.Size = New System.Drawing.Size(180, 20)
        Me.LblBookingProcessScreen.TabIndex = 1
        Me.LblBookingProcessScreen.Text = "UTF Matching Process Screen"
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
        Me.LblBookingProcess.Size = New System.Drawing.Size(185, 28)
        Me.LblBookingProcess.TabIndex = 0
        Me.LblBookingProcess.Text = "UTF Matching Process"
        '
        'UcUTFMatching
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Grid_Data)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.pHeader)
        Me.Margin = New System.Windows.Forms.Padding(1, 2, 1, 2)
        Me.Name = "UcUTFMatching"
        Me.Size = New System.Drawing.Size(1170, 788)
        CType(Me.pProcess, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pProcess.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.txtSettleGroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.grpUI, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpUI.ResumeLayout(False)
        Me.grpUI.PerformLayout()
        CType(Me.meStockName_UI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSettleDate_UI.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSettleDate_UI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpValueDate_UI.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpValueDate_UI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStockCode_UI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTrnCode_UI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcFinalPrice_UI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDate.ResumeLayout(False)
        Me.grpDate.PerformLayout()
        CType(Me.meStockName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSettleDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpValueDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTrnCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcFinalPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.chkDisableGridCalc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOrderID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.PanelControl4.PerformLayout()
        CType(Me.cmbCPCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbTranMode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbAccountType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid_Data, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pHeader.ResumeLayout(False)
        Me.pHeader.PerformLayout()
        CType(Me.dvpCashAcc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpCP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpUI, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
