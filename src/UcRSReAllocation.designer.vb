Partial Class UcRSReAllocation
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim XyDiagram2 As DevExpress.XtraCharts.XYDiagram = New DevExpress.XtraCharts.XYDiagram()
        Dim Series2 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim LineSeriesView5 As DevExpress.XtraCharts.LineSeriesView = New DevExpress.XtraCharts.LineSeriesView()
        Dim LineSeriesView6 As DevExpress.XtraCharts.LineSeriesView = New DevExpress.XtraCharts.LineSeriesView()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRSReAllocation))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition2 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition3 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition4 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Me.GvColNetProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColGrossProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.GrpAllocationRelatedInfo = New DevExpress.XtraEditors.GroupControl()
        Me.LblSecName = New DevExpress.XtraEditors.LabelControl()
        Me.ChartPrice = New DevExpress.XtraCharts.ChartControl()
        Me.CmbTranType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LblTransactionType = New DevExpress.XtraEditors.LabelControl()
        Me.BtnMoreDetails = New DevExpress.XtraEditors.SimpleButton()
        Me.DtTradeDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblTradeDate = New DevExpress.XtraEditors.LabelControl()
        Me.DtSettleDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblSettlementDate = New DevExpress.XtraEditors.LabelControl()
        Me.LblCurrency = New DevExpress.XtraEditors.LabelControl()
        Me.TxtCurrency = New DevExpress.XtraEditors.TextEdit()
        Me.LblTotalOrder = New DevExpress.XtraEditors.LabelControl()
        Me.TxtTotalOrder = New DevExpress.XtraEditors.TextEdit()
        Me.GrpReallocationPanel = New DevExpress.XtraEditors.GroupControl()
        Me.CmbBroker = New FendarenControls.FendarenLookUpEdit()
        Me.TxtVWAP = New DevExpress.XtraEditors.TextEdit()
        Me.TxtSpecRate = New DevExpress.XtraEditors.TextEdit()
        Me.TxtFinalPrice = New DevExpress.XtraEditors.TextEdit()
        Me.TxtTotalUnitDone = New DevExpress.XtraEditors.TextEdit()
        Me.TxtCPName = New DevExpress.XtraEditors.TextEdit()
        Me.LblSpecialRate = New DevExpress.XtraEditors.LabelControl()
        Me.ChkMarriedDeal = New DevExpress.XtraEditors.CheckEdit()
        Me.LblPrice = New DevExpress.XtraEditors.LabelControl()
        Me.LblTotalUnitDone = New DevExpress.XtraEditors.LabelControl()
        Me.BtnListOrder = New DevExpress.XtraEditors.SimpleButton()
        Me.CmbStock = New DevExpress.XtraEditors.LookUpEdit()
        Me.LblSecCode = New DevExpress.XtraEditors.LabelControl()
        Me.LblCP = New DevExpress.XtraEditors.LabelControl()
        Me.PnFooter = New DevExpress.XtraEditors.PanelControl()
        Me.BtnFX = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnProrate = New DevExpress.XtraEditors.SimpleButton()
        Me.PnDailyPurchaseThreshold = New DevExpress.XtraEditors.PanelControl()
        Me.LblNPTAmt = New DevExpress.XtraEditors.LabelControl()
        Me.LblCPLAmt = New DevExpress.XtraEditors.LabelControl()
        Me.LblNPT = New DevExpress.XtraEditors.LabelControl()
        Me.LblCPL = New DevExpress.XtraEditors.LabelControl()
        Me.BtnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.GridOrderAllocation = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvColManager = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColqFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColFundName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColRuleMax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColERate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColAlloPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColAllQty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColBrokerage = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColClearingFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColStampDuty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColOtherFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColGST = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColVATF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColSalesTax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColTranLevy = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColNetProceedFC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColFundValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColFundCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColCHolding = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColOriOrder = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColRemark = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColFXCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColFXRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColFXNetProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.GrpAllocationRelatedInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpAllocationRelatedInfo.SuspendLayout()
        CType(Me.ChartPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(XyDiagram2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LineSeriesView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LineSeriesView6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbTranType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtTradeDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtSettleDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTotalOrder.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpReallocationPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpReallocationPanel.SuspendLayout()
        CType(Me.CmbBroker.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtVWAP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSpecRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtFinalPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTotalUnitDone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCPName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkMarriedDeal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbStock.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnFooter.SuspendLayout()
        CType(Me.PnDailyPurchaseThreshold, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnDailyPurchaseThreshold.SuspendLayout()
        CType(Me.GridOrderAllocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GvColNetProceed
        '
        Me.GvColNetProceed.Caption = "GvColNetProceed"
        Me.GvColNetProceed.DisplayFormat.FormatString = "{0:n}"
        Me.GvColNetProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColNetProceed.FieldName = "NetProceed"
        Me.GvColNetProceed.MinWidth = 100
        Me.GvColNetProceed.Name = "GvColNetProceed"
        Me.GvColNetProceed.OptionsColumn.AllowEdit = False
        Me.GvColNetProceed.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "NetProceed", "{0:n}")})
        Me.GvColNetProceed.Width = 100
        '
        'GvColGrossProceed
        '
        Me.GvColGrossProceed.Caption = "GvColGrossProceed"
        Me.GvColGrossProceed.DisplayFormat.FormatString = "{0:n}"
        Me.GvColGrossProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColGrossProceed.FieldName = "GrossProceed"
        Me.GvColGrossProceed.MinWidth = 100
        Me.GvColGrossProceed.Name = "GvColGrossProceed"
        Me.GvColGrossProceed.OptionsColumn.AllowEdit = False
        Me.GvColGrossProceed.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "GrossProceed", "{0:n}")})
        Me.GvColGrossProceed.Width = 124
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.GrpAllocationRelatedInfo)
        Me.PnHeader.Controls.Add(Me.GrpReallocationPanel)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(1366, 210)
        Me.PnHeader.TabIndex = 11
        '
        'GrpAllocationRelatedInfo
        '
        Me.GrpAllocationRelatedInfo.Controls.Add(Me.LblSecName)
        Me.GrpAllocationRelatedInfo.Controls.Add(Me.ChartPrice)
        Me.GrpAllocationRelatedInfo.Controls.Add(Me.CmbTranType)
        Me.GrpAllocationRelatedInfo.Controls.Add(Me.LblTransactionType)
        Me.GrpAllocationRelatedInfo.Controls.Add(Me.BtnMoreDetails)
        Me.GrpAllocationRelatedInfo.Controls.Add(Me.DtTradeDate)
        Me.GrpAllocationRelatedInfo.Controls.Add(Me.LblTradeDate)
        Me.GrpAllocationRelatedInfo.Controls.Add(Me.DtSettleDate)
        Me.GrpAllocationRelatedInfo.Controls.Add(Me.LblSettlementDate)
        Me.GrpAllocationRelatedInfo.Controls.Add(Me.LblCurrency)
        Me.GrpAllocationRelatedInfo.Controls.Add(Me.TxtCurrency)
        Me.GrpAllocationRelatedInfo.Controls.Add(Me.LblTotalOrder)
        Me.GrpAllocationRelatedInfo.Controls.Add(Me.TxtTotalOrder)
        Me.GrpAllocationRelatedInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpAllocationRelatedInfo.Location = New System.Drawing.Point(422, 2)
        Me.GrpAllocationRelatedInfo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GrpAllocationRelatedInfo.Name = "GrpAllocationRelatedInfo"
        Me.GrpAllocationRelatedInfo.Size = New System.Drawing.Size(942, 206)
        Me.GrpAllocationRelatedInfo.TabIndex = 1
        Me.GrpAllocationRelatedInfo.Text = "GrpAllocationRelatedInfo"
        '
        'LblSecName
        '
        Me.LblSecName.Appearance.Options.UseTextOptions = True
        Me.LblSecName.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblSecName.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblSecName.Location = New System.Drawing.Point(30, 155)
        Me.LblSecName.Name = "LblSecName"
        Me.LblSecName.Size = New System.Drawing.Size(439, 23)
        Me.LblSecName.TabIndex = 145
        Me.LblSecName.Text = "-"
        '
        'ChartPrice
        '
        XyDiagram2.AxisX.VisibleInPanesSerializable = "-1"
        XyDiagram2.AxisY.AutoScaleBreaks.Enabled = True
        XyDiagram2.AxisY.VisibleInPanesSerializable = "-1"
        XyDiagram2.PaneDistance = 2
        Me.ChartPrice.Diagram = XyDiagram2
        Me.ChartPrice.Legend.Border.Visibility = DevExpress.Utils.DefaultBoolean.[True]
        Me.ChartPrice.Legend.MarkerMode = DevExpress.XtraCharts.LegendMarkerMode.CheckBox
        Me.ChartPrice.Legend.Name = "Default Legend"
        Me.ChartPrice.Legend.TextVisible = False
        Me.ChartPrice.Legend.Visibility = DevExpress.Utils.DefaultBoolean.[False]
        Me.ChartPrice.Location = New System.Drawing.Point(30, 45)
        Me.ChartPrice.Name = "ChartPrice"
        Series2.ArgumentDataMember = "PriceDate"
        Series2.LabelsVisibility = DevExpress.Utils.DefaultBoolean.[True]
        Series2.Name = "Price"
        Series2.ValueDataMembersSerializable = "Price"
        LineSeriesView5.ColorEach = True
        LineSeriesView5.LineMarkerOptions.Kind = DevExpress.XtraCharts.MarkerKind.Diamond
        LineSeriesView5.MarkerVisibility = DevExpress.Utils.DefaultBoolean.[True]
        Series2.View = LineSeriesView5
        Me.ChartPrice.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series2}
        Me.ChartPrice.SeriesTemplate.View = LineSeriesView6
        Me.ChartPrice.Size = New System.Drawing.Size(439, 109)
        Me.ChartPrice.TabIndex = 144
        '
        'CmbTranType
        '
        Me.CmbTranType.Location = New System.Drawing.Point(607, 56)
        Me.CmbTranType.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbTranType.Name = "CmbTranType"
        Me.CmbTranType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbTranType.Properties.Items.AddRange(New Object() {"BUY", "SELL"})
        Me.CmbTranType.Properties.ReadOnly = True
        Me.CmbTranType.Size = New System.Drawing.Size(100, 20)
        Me.CmbTranType.TabIndex = 9
        '
        'LblTransactionType
        '
        Me.LblTransactionType.Location = New System.Drawing.Point(498, 59)
        Me.LblTransactionType.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblTransactionType.Name = "LblTransactionType"
        Me.LblTransactionType.Size = New System.Drawing.Size(93, 13)
        Me.LblTransactionType.TabIndex = 143
        Me.LblTransactionType.Text = "LblTransactionType"
        '
        'BtnMoreDetails
        '
        Me.BtnMoreDetails.Enabled = False
        Me.BtnMoreDetails.ImageOptions.Image = CType(resources.GetObject("BtnMoreDetails.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnMoreDetails.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnMoreDetails.Location = New System.Drawing.Point(749, 114)
        Me.BtnMoreDetails.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BtnMoreDetails.Name = "BtnMoreDetails"
        Me.BtnMoreDetails.Size = New System.Drawing.Size(100, 60)
        Me.BtnMoreDetails.TabIndex = 14
        Me.BtnMoreDetails.Text = "BtnMoreDetails"
        '
        'DtTradeDate
        '
        Me.DtTradeDate.EditValue = Nothing
        Me.DtTradeDate.Location = New System.Drawing.Point(607, 128)
        Me.DtTradeDate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.DtTradeDate.Name = "DtTradeDate"
        Me.DtTradeDate.Properties.AllowFocused = False
        Me.DtTradeDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DtTradeDate.Properties.Appearance.Options.UseBackColor = True
        Me.DtTradeDate.Properties.Appearance.Options.UseTextOptions = True
        Me.DtTradeDate.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.DtTradeDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtTradeDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DtTradeDate.Size = New System.Drawing.Size(125, 20)
        Me.DtTradeDate.TabIndex = 12
        '
        'LblTradeDate
        '
        Me.LblTradeDate.Location = New System.Drawing.Point(498, 131)
        Me.LblTradeDate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblTradeDate.Name = "LblTradeDate"
        Me.LblTradeDate.Size = New System.Drawing.Size(64, 13)
        Me.LblTradeDate.TabIndex = 121
        Me.LblTradeDate.Text = "LblTradeDate"
        '
        'DtSettleDate
        '
        Me.DtSettleDate.EditValue = Nothing
        Me.DtSettleDate.Location = New System.Drawing.Point(607, 152)
        Me.DtSettleDate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.DtSettleDate.Name = "DtSettleDate"
        Me.DtSettleDate.Properties.AllowFocused = False
        Me.DtSettleDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DtSettleDate.Properties.Appearance.Options.UseBackColor = True
        Me.DtSettleDate.Properties.Appearance.Options.UseTextOptions = True
        Me.DtSettleDate.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.DtSettleDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtSettleDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DtSettleDate.Size = New System.Drawing.Size(125, 20)
        Me.DtSettleDate.TabIndex = 13
        '
        'LblSettlementDate
        '
        Me.LblSettlementDate.Location = New System.Drawing.Point(498, 155)
        Me.LblSettlementDate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblSettlementDate.Name = "LblSettlementDate"
        Me.LblSettlementDate.Size = New System.Drawing.Size(88, 13)
        Me.LblSettlementDate.TabIndex = 122
        Me.LblSettlementDate.Text = "LblSettlementDate"
        '
        'LblCurrency
        '
        Me.LblCurrency.Location = New System.Drawing.Point(498, 83)
        Me.LblCurrency.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblCurrency.Name = "LblCurrency"
        Me.LblCurrency.Size = New System.Drawing.Size(57, 13)
        Me.LblCurrency.TabIndex = 131
        Me.LblCurrency.Text = "LblCurrency"
        '
        'TxtCurrency
        '
        Me.TxtCurrency.Location = New System.Drawing.Point(607, 80)
        Me.TxtCurrency.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtCurrency.Name = "TxtCurrency"
        Me.TxtCurrency.Properties.AllowFocused = False
        Me.TxtCurrency.Properties.ReadOnly = True
        Me.TxtCurrency.Size = New System.Drawing.Size(100, 20)
        Me.TxtCurrency.TabIndex = 10
        '
        'LblTotalOrder
        '
        Me.LblTotalOrder.Location = New System.Drawing.Point(498, 107)
        Me.LblTotalOrder.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblTotalOrder.Name = "LblTotalOrder"
        Me.LblTotalOrder.Size = New System.Drawing.Size(65, 13)
        Me.LblTotalOrder.TabIndex = 120
        Me.LblTotalOrder.Text = "LblTotalOrder"
        '
        'TxtTotalOrder
        '
        Me.TxtTotalOrder.EditValue = ""
        Me.TxtTotalOrder.Location = New System.Drawing.Point(607, 104)
        Me.TxtTotalOrder.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTotalOrder.Name = "TxtTotalOrder"
        Me.TxtTotalOrder.Properties.AllowFocused = False
        Me.TxtTotalOrder.Properties.DisplayFormat.FormatString = "n0"
        Me.TxtTotalOrder.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TxtTotalOrder.Properties.EditFormat.FormatString = "n0"
        Me.TxtTotalOrder.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TxtTotalOrder.Properties.Mask.EditMask = "n0"
        Me.TxtTotalOrder.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtTotalOrder.Properties.ReadOnly = True
        Me.TxtTotalOrder.Size = New System.Drawing.Size(100, 20)
        Me.TxtTotalOrder.TabIndex = 11
        '
        'GrpReallocationPanel
        '
        Me.GrpReallocationPanel.Controls.Add(Me.CmbBroker)
        Me.GrpReallocationPanel.Controls.Add(Me.TxtVWAP)
        Me.GrpReallocationPanel.Controls.Add(Me.TxtSpecRate)
        Me.GrpReallocationPanel.Controls.Add(Me.TxtFinalPrice)
        Me.GrpReallocationPanel.Controls.Add(Me.TxtTotalUnitDone)
        Me.GrpReallocationPanel.Controls.Add(Me.TxtCPName)
        Me.GrpReallocationPanel.Controls.Add(Me.LblSpecialRate)
        Me.GrpReallocationPanel.Controls.Add(Me.ChkMarriedDeal)
        Me.GrpReallocationPanel.Controls.Add(Me.LblPrice)
        Me.GrpReallocationPanel.Controls.Add(Me.LblTotalUnitDone)
        Me.GrpReallocationPanel.Controls.Add(Me.BtnListOrder)
        Me.GrpReallocationPanel.Controls.Add(Me.CmbStock)
        Me.GrpReallocationPanel.Controls.Add(Me.LblSecCode)
        Me.GrpReallocationPanel.Controls.Add(Me.LblCP)
        Me.GrpReallocationPanel.Dock = System.Windows.Forms.DockStyle.Left
        Me.GrpReallocationPanel.Location = New System.Drawing.Point(2, 2)
        Me.GrpReallocationPanel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GrpReallocationPanel.Name = "GrpReallocationPanel"
        Me.GrpReallocationPanel.Size = New System.Drawing.Size(420, 206)
        Me.GrpReallocationPanel.TabIndex = 0
        Me.GrpReallocationPanel.Text = "GrpReallocationPanel"
        '
        'CmbBroker
        '
        Me.CmbBroker.Location = New System.Drawing.Point(140, 114)
        Me.CmbBroker.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbBroker.Name = "CmbBroker"
        Me.CmbBroker.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbBroker.Properties.Appearance.Options.UseBackColor = True
        Me.CmbBroker.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbBroker.Properties.DropDownRows = 8
        Me.CmbBroker.Properties.HotTrackItems = False
        Me.CmbBroker.Properties.NullText = ""
        Me.CmbBroker.Properties.PopupWidth = 350
        Me.CmbBroker.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbBroker.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbBroker.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbBroker.Size = New System.Drawing.Size(150, 20)
        Me.CmbBroker.TabIndex = 5
        '
        'TxtVWAP
        '
        Me.TxtVWAP.Location = New System.Drawing.Point(296, 90)
        Me.TxtVWAP.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtVWAP.Name = "TxtVWAP"
        Me.TxtVWAP.Size = New System.Drawing.Size(75, 20)
        Me.TxtVWAP.TabIndex = 4
        '
        'TxtSpecRate
        '
        Me.TxtSpecRate.Location = New System.Drawing.Point(140, 162)
        Me.TxtSpecRate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtSpecRate.Name = "TxtSpecRate"
        Me.TxtSpecRate.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.TxtSpecRate.Properties.Appearance.Options.UseBackColor = True
        Me.TxtSpecRate.Properties.Mask.EditMask = "[0-9]\d*(\.\d+)?"
        Me.TxtSpecRate.Properties.Mask.IgnoreMaskBlank = False
        Me.TxtSpecRate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TxtSpecRate.Properties.Mask.ShowPlaceHolders = False
        Me.TxtSpecRate.Size = New System.Drawing.Size(125, 20)
        Me.TxtSpecRate.TabIndex = 7
        '
        'TxtFinalPrice
        '
        Me.TxtFinalPrice.Location = New System.Drawing.Point(140, 90)
        Me.TxtFinalPrice.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtFinalPrice.Name = "TxtFinalPrice"
        Me.TxtFinalPrice.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtFinalPrice.Properties.Appearance.Options.UseBackColor = True
        Me.TxtFinalPrice.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtFinalPrice.Size = New System.Drawing.Size(150, 20)
        Me.TxtFinalPrice.TabIndex = 3
        '
        'TxtTotalUnitDone
        '
        Me.TxtTotalUnitDone.Location = New System.Drawing.Point(140, 66)
        Me.TxtTotalUnitDone.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTotalUnitDone.Name = "TxtTotalUnitDone"
        Me.TxtTotalUnitDone.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtTotalUnitDone.Properties.Appearance.Options.UseBackColor = True
        Me.TxtTotalUnitDone.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtTotalUnitDone.Size = New System.Drawing.Size(150, 20)
        Me.TxtTotalUnitDone.TabIndex = 2
        '
        'TxtCPName
        '
        Me.TxtCPName.Location = New System.Drawing.Point(140, 138)
        Me.TxtCPName.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtCPName.Name = "TxtCPName"
        Me.TxtCPName.Properties.AllowFocused = False
        Me.TxtCPName.Properties.ReadOnly = True
        Me.TxtCPName.Size = New System.Drawing.Size(250, 20)
        Me.TxtCPName.TabIndex = 6
        '
        'LblSpecialRate
        '
        Me.LblSpecialRate.Location = New System.Drawing.Point(30, 165)
        Me.LblSpecialRate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblSpecialRate.Name = "LblSpecialRate"
        Me.LblSpecialRate.Size = New System.Drawing.Size(69, 13)
        Me.LblSpecialRate.TabIndex = 119
        Me.LblSpecialRate.Text = "LblSpecialRate"
        '
        'ChkMarriedDeal
        '
        Me.ChkMarriedDeal.Location = New System.Drawing.Point(271, 163)
        Me.ChkMarriedDeal.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ChkMarriedDeal.Name = "ChkMarriedDeal"
        Me.ChkMarriedDeal.Properties.Caption = "ChkMarriedDeal"
        Me.ChkMarriedDeal.Size = New System.Drawing.Size(125, 18)
        Me.ChkMarriedDeal.TabIndex = 8
        '
        'LblPrice
        '
        Me.LblPrice.Location = New System.Drawing.Point(30, 93)
        Me.LblPrice.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblPrice.Name = "LblPrice"
        Me.LblPrice.Size = New System.Drawing.Size(36, 13)
        Me.LblPrice.TabIndex = 118
        Me.LblPrice.Text = "LblPrice"
        '
        'LblTotalUnitDone
        '
        Me.LblTotalUnitDone.Location = New System.Drawing.Point(30, 69)
        Me.LblTotalUnitDone.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblTotalUnitDone.Name = "LblTotalUnitDone"
        Me.LblTotalUnitDone.Size = New System.Drawing.Size(81, 13)
        Me.LblTotalUnitDone.TabIndex = 117
        Me.LblTotalUnitDone.Text = "LblTotalUnitDone"
        '
        'BtnListOrder
        '
        Me.BtnListOrder.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnListOrder.Enabled = False
        Me.BtnListOrder.ImageOptions.Image = CType(resources.GetObject("BtnListOrder.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnListOrder.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.RightCenter
        Me.BtnListOrder.Location = New System.Drawing.Point(296, 42)
        Me.BtnListOrder.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BtnListOrder.Name = "BtnListOrder"
        Me.BtnListOrder.Size = New System.Drawing.Size(30, 20)
        ToolTipTitleItem1.Text = vbCrLf
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        Me.BtnListOrder.SuperTip = SuperToolTip1
        Me.BtnListOrder.TabIndex = 1
        '
        'CmbStock
        '
        Me.CmbStock.EditValue = ""
        Me.CmbStock.Location = New System.Drawing.Point(140, 42)
        Me.CmbStock.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbStock.Name = "CmbStock"
        Me.CmbStock.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbStock.Properties.Appearance.Options.UseBackColor = True
        Me.CmbStock.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbStock.Properties.NullText = ""
        Me.CmbStock.Properties.PopupFormMinSize = New System.Drawing.Size(300, 0)
        Me.CmbStock.Size = New System.Drawing.Size(150, 20)
        Me.CmbStock.TabIndex = 0
        '
        'LblSecCode
        '
        Me.LblSecCode.Location = New System.Drawing.Point(30, 45)
        Me.LblSecCode.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblSecCode.Name = "LblSecCode"
        Me.LblSecCode.Size = New System.Drawing.Size(55, 13)
        Me.LblSecCode.TabIndex = 111
        Me.LblSecCode.Text = "LblSecCode"
        '
        'LblCP
        '
        Me.LblCP.Location = New System.Drawing.Point(30, 117)
        Me.LblCP.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblCP.Name = "LblCP"
        Me.LblCP.Size = New System.Drawing.Size(26, 13)
        Me.LblCP.TabIndex = 119
        Me.LblCP.Text = "LblCP"
        '
        'PnFooter
        '
        Me.PnFooter.Controls.Add(Me.BtnFX)
        Me.PnFooter.Controls.Add(Me.BtnProrate)
        Me.PnFooter.Controls.Add(Me.PnDailyPurchaseThreshold)
        Me.PnFooter.Controls.Add(Me.BtnPrint)
        Me.PnFooter.Controls.Add(Me.BtnSave)
        Me.PnFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnFooter.Location = New System.Drawing.Point(0, 540)
        Me.PnFooter.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PnFooter.Name = "PnFooter"
        Me.PnFooter.Size = New System.Drawing.Size(1366, 60)
        Me.PnFooter.TabIndex = 14
        '
        'BtnFX
        '
        Me.BtnFX.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnFX.ImageOptions.Image = CType(resources.GetObject("BtnFX.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnFX.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnFX.Location = New System.Drawing.Point(102, 2)
        Me.BtnFX.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BtnFX.Name = "BtnFX"
        Me.BtnFX.Size = New System.Drawing.Size(100, 56)
        Me.BtnFX.TabIndex = 17
        Me.BtnFX.Text = "BtnFX"
        '
        'BtnProrate
        '
        Me.BtnProrate.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnProrate.ImageOptions.Image = CType(resources.GetObject("BtnProrate.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnProrate.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnProrate.Location = New System.Drawing.Point(2, 2)
        Me.BtnProrate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BtnProrate.Name = "BtnProrate"
        Me.BtnProrate.Size = New System.Drawing.Size(100, 56)
        Me.BtnProrate.TabIndex = 16
        Me.BtnProrate.Text = "BtnProrate"
        '
        'PnDailyPurchaseThreshold
        '
        Me.PnDailyPurchaseThreshold.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PnDailyPurchaseThreshold.Controls.Add(Me.LblNPTAmt)
        Me.PnDailyPurchaseThreshold.Controls.Add(Me.LblCPLAmt)
        Me.PnDailyPurchaseThreshold.Controls.Add(Me.LblNPT)
        Me.PnDailyPurchaseThreshold.Controls.Add(Me.LblCPL)
        Me.PnDailyPurchaseThreshold.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnDailyPurchaseThreshold.Location = New System.Drawing.Point(795, 2)
        Me.PnDailyPurchaseThreshold.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PnDailyPurchaseThreshold.Name = "PnDailyPurchaseThreshold"
        Me.PnDailyPurchaseThreshold.Size = New System.Drawing.Size(369, 56)
        Me.PnDailyPurchaseThreshold.TabIndex = 110
        '
        'LblNPTAmt
        '
        Me.LblNPTAmt.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LblNPTAmt.Appearance.Options.UseForeColor = True
        Me.LblNPTAmt.Location = New System.Drawing.Point(166, 32)
        Me.LblNPTAmt.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblNPTAmt.Name = "LblNPTAmt"
        Me.LblNPTAmt.Size = New System.Drawing.Size(51, 13)
        Me.LblNPTAmt.TabIndex = 17
        Me.LblNPTAmt.Text = "LblNPTAmt"
        Me.LblNPTAmt.Visible = False
        '
        'LblCPLAmt
        '
        Me.LblCPLAmt.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LblCPLAmt.Appearance.Options.UseForeColor = True
        Me.LblCPLAmt.Location = New System.Drawing.Point(166, 11)
        Me.LblCPLAmt.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblCPLAmt.Name = "LblCPLAmt"
        Me.LblCPLAmt.Size = New System.Drawing.Size(50, 13)
        Me.LblCPLAmt.TabIndex = 16
        Me.LblCPLAmt.Text = "LblCPLAmt"
        Me.LblCPLAmt.Visible = False
        '
        'LblNPT
        '
        Me.LblNPT.Location = New System.Drawing.Point(18, 32)
        Me.LblNPT.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblNPT.Name = "LblNPT"
        Me.LblNPT.Size = New System.Drawing.Size(32, 13)
        Me.LblNPT.TabIndex = 15
        Me.LblNPT.Text = "LblNPT"
        Me.LblNPT.Visible = False
        '
        'LblCPL
        '
        Me.LblCPL.Location = New System.Drawing.Point(18, 11)
        Me.LblCPL.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblCPL.Name = "LblCPL"
        Me.LblCPL.Size = New System.Drawing.Size(31, 13)
        Me.LblCPL.TabIndex = 14
        Me.LblCPL.Text = "LblCPL"
        Me.LblCPL.Visible = False
        '
        'BtnPrint
        '
        Me.BtnPrint.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnPrint.ImageOptions.Image = CType(resources.GetObject("BtnPrint.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnPrint.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnPrint.Location = New System.Drawing.Point(1164, 2)
        Me.BtnPrint.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.Size = New System.Drawing.Size(100, 56)
        Me.BtnPrint.TabIndex = 18
        Me.BtnPrint.Text = "BtnPrint"
        '
        'BtnSave
        '
        Me.BtnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSave.ImageOptions.Image = CType(resources.GetObject("BtnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnSave.Location = New System.Drawing.Point(1264, 2)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(100, 56)
        Me.BtnSave.TabIndex = 19
        Me.BtnSave.Text = "BtnSave"
        '
        'GridOrderAllocation
        '
        Me.GridOrderAllocation.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridOrderAllocation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridOrderAllocation.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GridOrderAllocation.Location = New System.Drawing.Point(0, 210)
        Me.GridOrderAllocation.MainView = Me.GridView
        Me.GridOrderAllocation.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GridOrderAllocation.Name = "GridOrderAllocation"
        Me.GridOrderAllocation.Size = New System.Drawing.Size(1366, 330)
        Me.GridOrderAllocation.TabIndex = 15
        Me.GridOrderAllocation.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvColManager, Me.GvColqFundCode, Me.GvColFundName, Me.GvColRuleMax, Me.GvColERate, Me.GvColAlloPrice, Me.GvColAllQty, Me.GvColBrokerage, Me.GvColClearingFee, Me.GvColStampDuty, Me.GvColOtherFee, Me.GvColGST, Me.GvColVATF, Me.GvColSalesTax, Me.GvColTranLevy, Me.GvColNetProceed, Me.GvColNetProceedFC, Me.GvColFundValue, Me.GvColFundCurrency, Me.GvColCHolding, Me.GvColOriOrder, Me.GvColGrossProceed, Me.GvColRemark, Me.GvColFXCurrency, Me.GvColFXRate, Me.GvColFXNetProceed})
        StyleFormatCondition1.Appearance.ForeColor = System.Drawing.Color.Crimson
        StyleFormatCondition1.Appearance.Options.UseForeColor = True
        StyleFormatCondition1.Column = Me.GvColNetProceed
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Less
        StyleFormatCondition1.Value1 = "0"
        StyleFormatCondition2.Column = Me.GvColNetProceed
        StyleFormatCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.GreaterOrEqual
        StyleFormatCondition2.Value1 = "0"
        StyleFormatCondition3.Appearance.ForeColor = System.Drawing.Color.Crimson
        StyleFormatCondition3.Appearance.Options.UseForeColor = True
        StyleFormatCondition3.Column = Me.GvColGrossProceed
        StyleFormatCondition3.Condition = DevExpress.XtraGrid.FormatConditionEnum.Less
        StyleFormatCondition3.Value1 = "0"
        StyleFormatCondition4.Column = Me.GvColGrossProceed
        StyleFormatCondition4.Condition = DevExpress.XtraGrid.FormatConditionEnum.GreaterOrEqual
        StyleFormatCondition4.Value1 = "0"
        Me.GridView.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1, StyleFormatCondition2, StyleFormatCondition3, StyleFormatCondition4})
        Me.GridView.GridControl = Me.GridOrderAllocation
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView.OptionsCustomization.AllowSort = False
        Me.GridView.OptionsNavigation.AutoFocusNewRow = True
        Me.GridView.OptionsView.ColumnAutoWidth = False
        Me.GridView.OptionsView.ShowFooter = True
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'GvColManager
        '
        Me.GvColManager.Caption = "GvColManager"
        Me.GvColManager.FieldName = "qManagerCode"
        Me.GvColManager.Name = "GvColManager"
        Me.GvColManager.OptionsColumn.AllowEdit = False
        Me.GvColManager.Width = 80
        '
        'GvColqFundCode
        '
        Me.GvColqFundCode.Caption = "GvColqFundCode"
        Me.GvColqFundCode.FieldName = "qFundCode"
        Me.GvColqFundCode.Name = "GvColqFundCode"
        Me.GvColqFundCode.OptionsColumn.AllowEdit = False
        '
        'GvColFundName
        '
        Me.GvColFundName.Caption = "GvColFundName"
        Me.GvColFundName.FieldName = "FundName"
        Me.GvColFundName.MinWidth = 150
        Me.GvColFundName.Name = "GvColFundName"
        Me.GvColFundName.OptionsColumn.AllowEdit = False
        Me.GvColFundName.Width = 200
        '
        'GvColRuleMax
        '
        Me.GvColRuleMax.Caption = "GvColRuleMax"
        Me.GvColRuleMax.DisplayFormat.FormatString = "{0:n}"
        Me.GvColRuleMax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColRuleMax.FieldName = "RuleMax"
        Me.GvColRuleMax.ImageOptions.Alignment = System.Drawing.StringAlignment.Far
        Me.GvColRuleMax.MinWidth = 100
        Me.GvColRuleMax.Name = "GvColRuleMax"
        Me.GvColRuleMax.OptionsColumn.AllowEdit = False
        Me.GvColRuleMax.Width = 100
        '
        'GvColERate
        '
        Me.GvColERate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvColERate.AppearanceCell.Options.UseBackColor = True
        Me.GvColERate.Caption = "GvColERate"
        Me.GvColERate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColERate.FieldName = "ERate"
        Me.GvColERate.Name = "GvColERate"
        '
        'GvColAlloPrice
        '
        Me.GvColAlloPrice.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvColAlloPrice.AppearanceCell.Options.UseBackColor = True
        Me.GvColAlloPrice.Caption = "GvColAlloPrice"
        Me.GvColAlloPrice.FieldName = "AlloPrice"
        Me.GvColAlloPrice.Name = "GvColAlloPrice"
        '
        'GvColAllQty
        '
        Me.GvColAllQty.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvColAllQty.AppearanceCell.Options.UseBackColor = True
        Me.GvColAllQty.Caption = "GvColAllQty"
        Me.GvColAllQty.DisplayFormat.FormatString = "{0:n}"
        Me.GvColAllQty.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColAllQty.FieldName = "Quantity"
        Me.GvColAllQty.MinWidth = 100
        Me.GvColAllQty.Name = "GvColAllQty"
        Me.GvColAllQty.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Quantity", "{0:n}")})
        Me.GvColAllQty.Width = 100
        '
        'GvColBrokerage
        '
        Me.GvColBrokerage.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvColBrokerage.AppearanceCell.Options.UseBackColor = True
        Me.GvColBrokerage.Caption = "GvColBrokerage"
        Me.GvColBrokerage.DisplayFormat.FormatString = "{0:n}"
        Me.GvColBrokerage.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColBrokerage.FieldName = "BrokerageFee"
        Me.GvColBrokerage.MinWidth = 75
        Me.GvColBrokerage.Name = "GvColBrokerage"
        Me.GvColBrokerage.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "BrokerageFee", "{0:n}")})
        Me.GvColBrokerage.Width = 90
        '
        'GvColClearingFee
        '
        Me.GvColClearingFee.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvColClearingFee.AppearanceCell.Options.UseBackColor = True
        Me.GvColClearingFee.Caption = "GvColClearingFee"
        Me.GvColClearingFee.DisplayFormat.FormatString = "{0:n}"
        Me.GvColClearingFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColClearingFee.FieldName = "ClearingFee"
        Me.GvColClearingFee.MinWidth = 75
        Me.GvColClearingFee.Name = "GvColClearingFee"
        Me.GvColClearingFee.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ClearingFee", "{0:n}")})
        Me.GvColClearingFee.Width = 90
        '
        'GvColStampDuty
        '
        Me.GvColStampDuty.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvColStampDuty.AppearanceCell.Options.UseBackColor = True
        Me.GvColStampDuty.Caption = "GvColStampDuty"
        Me.GvColStampDuty.DisplayFormat.FormatString = "{0:n}"
        Me.GvColStampDuty.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColStampDuty.FieldName = "StampDuty"
        Me.GvColStampDuty.MinWidth = 75
        Me.GvColStampDuty.Name = "GvColStampDuty"
        Me.GvColStampDuty.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "StampDuty", "{0:n}")})
        Me.GvColStampDuty.Width = 90
        '
        'GvColOtherFee
        '
        Me.GvColOtherFee.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvColOtherFee.AppearanceCell.Options.UseBackColor = True
        Me.GvColOtherFee.Caption = "GvColOtherFee"
        Me.GvColOtherFee.DisplayFormat.FormatString = "{0:n}"
        Me.GvColOtherFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColOtherFee.FieldName = "OtherFee"
        Me.GvColOtherFee.MinWidth = 75
        Me.GvColOtherFee.Name = "GvColOtherFee"
        Me.GvColOtherFee.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "OtherFee", "{0:n}")})
        '
        'GvColGST
        '
        Me.GvColGST.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvColGST.AppearanceCell.Options.UseBackColor = True
        Me.GvColGST.Caption = "GvColGST"
        Me.GvColGST.DisplayFormat.FormatString = "{0:n}"
        Me.GvColGST.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColGST.FieldName = "VAT"
        Me.GvColGST.Name = "GvColGST"
        Me.GvColGST.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "VAT", "{0:n}")})
        '
        'GvColVATF
        '
        Me.GvColVATF.Caption = "GvColVATF"
        Me.GvColVATF.DisplayFormat.FormatString = "{0:n}"
        Me.GvColVATF.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColVATF.FieldName = "VATF"
        Me.GvColVATF.Name = "GvColVATF"
        Me.GvColVATF.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "VATF", "{0:n}")})
        '
        'GvColSalesTax
        '
        Me.GvColSalesTax.Caption = "GvColSalesTax"
        Me.GvColSalesTax.DisplayFormat.FormatString = "{0:n}"
        Me.GvColSalesTax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColSalesTax.FieldName = "SalesTax"
        Me.GvColSalesTax.Name = "GvColSalesTax"
        Me.GvColSalesTax.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SalesTax", "{0:n}")})
        '
        'GvColTranLevy
        '
        Me.GvColTranLevy.Caption = "GvColTranLevy"
        Me.GvColTranLevy.DisplayFormat.FormatString = "{0:n}"
        Me.GvColTranLevy.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColTranLevy.FieldName = "TransactionLevy"
        Me.GvColTranLevy.Name = "GvColTranLevy"
        Me.GvColTranLevy.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TransactionLevy", "{0:n}")})
        '
        'GvColNetProceedFC
        '
        Me.GvColNetProceedFC.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvColNetProceedFC.AppearanceCell.Options.UseBackColor = True
        Me.GvColNetProceedFC.Caption = "GvColNetProceedFC"
        Me.GvColNetProceedFC.DisplayFormat.FormatString = "{0:n}"
        Me.GvColNetProceedFC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColNetProceedFC.FieldName = "WSSettledValue"
        Me.GvColNetProceedFC.MinWidth = 100
        Me.GvColNetProceedFC.Name = "GvColNetProceedFC"
        Me.GvColNetProceedFC.Width = 100
        '
        'GvColFundValue
        '
        Me.GvColFundValue.Caption = "GvColFundValue"
        Me.GvColFundValue.DisplayFormat.FormatString = "{0:n}"
        Me.GvColFundValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColFundValue.FieldName = "FundValue"
        Me.GvColFundValue.MinWidth = 100
        Me.GvColFundValue.Name = "GvColFundValue"
        Me.GvColFundValue.OptionsColumn.AllowEdit = False
        Me.GvColFundValue.Width = 100
        '
        'GvColFundCurrency
        '
        Me.GvColFundCurrency.AppearanceCell.Options.UseTextOptions = True
        Me.GvColFundCurrency.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvColFundCurrency.Caption = "GvColFundCurrency"
        Me.GvColFundCurrency.FieldName = "FundCurrency"
        Me.GvColFundCurrency.Name = "GvColFundCurrency"
        Me.GvColFundCurrency.OptionsColumn.AllowEdit = False
        '
        'GvColCHolding
        '
        Me.GvColCHolding.Caption = "GvColCHolding"
        Me.GvColCHolding.DisplayFormat.FormatString = "{0:n}"
        Me.GvColCHolding.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColCHolding.FieldName = "CurrentHolding"
        Me.GvColCHolding.Name = "GvColCHolding"
        Me.GvColCHolding.OptionsColumn.AllowEdit = False
        Me.GvColCHolding.Width = 100
        '
        'GvColOriOrder
        '
        Me.GvColOriOrder.Caption = "GvColOriOrder"
        Me.GvColOriOrder.DisplayFormat.FormatString = "{0:n}"
        Me.GvColOriOrder.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColOriOrder.FieldName = "OrderQty"
        Me.GvColOriOrder.MinWidth = 100
        Me.GvColOriOrder.Name = "GvColOriOrder"
        Me.GvColOriOrder.OptionsColumn.AllowEdit = False
        Me.GvColOriOrder.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "OrderQty", "{0:n}")})
        Me.GvColOriOrder.Width = 100
        '
        'GvColRemark
        '
        Me.GvColRemark.Caption = "GvColRemark"
        Me.GvColRemark.FieldName = "Remark"
        Me.GvColRemark.MinWidth = 150
        Me.GvColRemark.Name = "GvColRemark"
        '
        'GvColFXCurrency
        '
        Me.GvColFXCurrency.Caption = "GvColFXCurrency"
        Me.GvColFXCurrency.FieldName = "FXCurrency"
        Me.GvColFXCurrency.Name = "GvColFXCurrency"
        Me.GvColFXCurrency.OptionsColumn.AllowEdit = False
        '
        'GvColFXRate
        '
        Me.GvColFXRate.Caption = "GvColFXRate"
        Me.GvColFXRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColFXRate.FieldName = "FXRate"
        Me.GvColFXRate.Name = "GvColFXRate"
        Me.GvColFXRate.OptionsColumn.AllowEdit = False
        '
        'GvColFXNetProceed
        '
        Me.GvColFXNetProceed.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvColFXNetProceed.AppearanceCell.Options.UseBackColor = True
        Me.GvColFXNetProceed.Caption = "GvColFXNetProceed"
        Me.GvColFXNetProceed.DisplayFormat.FormatString = "{0:n}"
        Me.GvColFXNetProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColFXNetProceed.FieldName = "FXNetProceed"
        Me.GvColFXNetProceed.Name = "GvColFXNetProceed"
        Me.GvColFXNetProceed.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "FXNetProceed", "{0:n}")})
        '
        'UcRSReAllocation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridOrderAllocation)
        Me.Controls.Add(Me.PnFooter)
        Me.Controls.Add(Me.PnHeader)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "UcRSReAllocation"
        Me.Size = New System.Drawing.Size(1366, 600)
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        CType(Me.GrpAllocationRelatedInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpAllocationRelatedInfo.ResumeLayout(False)
        Me.GrpAllocationRelatedInfo.PerformLayout()
        CType(XyDiagram2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LineSeriesView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LineSeriesView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbTranType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtTradeDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtSettleDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTotalOrder.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpReallocationPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpReallocationPanel.ResumeLayout(False)
        Me.GrpReallocationPanel.PerformLayout()
        CType(Me.CmbBroker.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtVWAP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSpecRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtFinalPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTotalUnitDone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCPName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkMarriedDeal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbStock.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnFooter.ResumeLayout(False)
        CType(Me.PnDailyPurchaseThreshold, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnDailyPurchaseThreshold.ResumeLayout(False)
        Me.PnDailyPurchaseThreshold.PerformLayout()
        CType(Me.GridOrderAllocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
