Partial Class UcRSOrderAmendment
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim XyDiagram1 As DevExpress.XtraCharts.XYDiagram = New DevExpress.XtraCharts.XYDiagram()
        Dim Series1 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim LineSeriesView1 As DevExpress.XtraCharts.LineSeriesView = New DevExpress.XtraCharts.LineSeriesView()
        Dim LineSeriesView2 As DevExpress.XtraCharts.LineSeriesView = New DevExpress.XtraCharts.LineSeriesView()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRSOrderAmendment))
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.GrpOrderRelatedInfo = New DevExpress.XtraEditors.GroupControl()
        Me.LblSecurityName = New DevExpress.XtraEditors.LabelControl()
        Me.DtTradeDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblTradeDate = New DevExpress.XtraEditors.LabelControl()
        Me.ChartPrice = New DevExpress.XtraCharts.ChartControl()
        Me.DtSettleDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblSettleDate = New DevExpress.XtraEditors.LabelControl()
        Me.CmbTranType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LblTransactionType = New DevExpress.XtraEditors.LabelControl()
        Me.BtnMoreDetails = New DevExpress.XtraEditors.SimpleButton()
        Me.LblCurrency = New DevExpress.XtraEditors.LabelControl()
        Me.TxtCurrency = New DevExpress.XtraEditors.TextEdit()
        Me.TxtLastPrice = New DevExpress.XtraEditors.TextEdit()
        Me.LblLastPrice = New DevExpress.XtraEditors.LabelControl()
        Me.GrpOrderPanel = New DevExpress.XtraEditors.GroupControl()
        Me.TxtPrice = New DevExpress.XtraEditors.TextEdit()
        Me.BtnListOrder = New DevExpress.XtraEditors.SimpleButton()
        Me.CmbStock = New DevExpress.XtraEditors.LookUpEdit()
        Me.LblSecCode = New DevExpress.XtraEditors.LabelControl()
        Me.LblPrice = New DevExpress.XtraEditors.LabelControl()
        Me.CmbBroker = New FendarenControls.FendarenLookUpEdit()
        Me.TxtCPName = New DevExpress.XtraEditors.TextEdit()
        Me.LblCP = New DevExpress.XtraEditors.LabelControl()
        Me.PnFooter = New DevExpress.XtraEditors.PanelControl()
        Me.PnNetPurchaseThreshold = New DevExpress.XtraEditors.PanelControl()
        Me.LblNPTAmt = New DevExpress.XtraEditors.LabelControl()
        Me.LblCPLAmt = New DevExpress.XtraEditors.LabelControl()
        Me.LblNPT = New DevExpress.XtraEditors.LabelControl()
        Me.LblCPL = New DevExpress.XtraEditors.LabelControl()
        Me.BtnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnIncreaseLimit = New DevExpress.XtraEditors.SimpleButton()
        Me.GridOrderAmend = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvColPCM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColManager = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColqFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColFundName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColFundValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColFundCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColERate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColCurrentPerc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColTargetPerc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColCurrentHolding = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColRulesMax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColQuantity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TxtQuantity = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GvColRemark = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.GrpOrderRelatedInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpOrderRelatedInfo.SuspendLayout()
        CType(Me.DtTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtTradeDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(XyDiagram1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LineSeriesView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LineSeriesView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtSettleDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbTranType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtLastPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpOrderPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpOrderPanel.SuspendLayout()
        CType(Me.TxtPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbStock.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbBroker.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCPName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnFooter.SuspendLayout()
        CType(Me.PnNetPurchaseThreshold, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnNetPurchaseThreshold.SuspendLayout()
        CType(Me.GridOrderAmend, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.GrpOrderRelatedInfo)
        Me.PnHeader.Controls.Add(Me.GrpOrderPanel)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(2049, 291)
        Me.PnHeader.TabIndex = 10
        '
        'GrpOrderRelatedInfo
        '
        Me.GrpOrderRelatedInfo.Controls.Add(Me.LblSecurityName)
        Me.GrpOrderRelatedInfo.Controls.Add(Me.DtTradeDate)
        Me.GrpOrderRelatedInfo.Controls.Add(Me.LblTradeDate)
        Me.GrpOrderRelatedInfo.Controls.Add(Me.ChartPrice)
        Me.GrpOrderRelatedInfo.Controls.Add(Me.DtSettleDate)
        Me.GrpOrderRelatedInfo.Controls.Add(Me.LblSettleDate)
        Me.GrpOrderRelatedInfo.Controls.Add(Me.CmbTranType)
        Me.GrpOrderRelatedInfo.Controls.Add(Me.LblTransactionType)
        Me.GrpOrderRelatedInfo.Controls.Add(Me.BtnMoreDetails)
        Me.GrpOrderRelatedInfo.Controls.Add(Me.LblCurrency)
        Me.GrpOrderRelatedInfo.Controls.Add(Me.TxtCurrency)
        Me.GrpOrderRelatedInfo.Controls.Add(Me.TxtLastPrice)
        Me.GrpOrderRelatedInfo.Controls.Add(Me.LblLastPrice)
        Me.GrpOrderRelatedInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpOrderRelatedInfo.Location = New System.Drawing.Point(612, 2)
        Me.GrpOrderRelatedInfo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GrpOrderRelatedInfo.Name = "GrpOrderRelatedInfo"
        Me.GrpOrderRelatedInfo.Size = New System.Drawing.Size(1435, 287)
        Me.GrpOrderRelatedInfo.TabIndex = 1
        Me.GrpOrderRelatedInfo.Text = "GrpOrderRelatedInfo"
        '
        'LblSecurityName
        '
        Me.LblSecurityName.Appearance.Options.UseTextOptions = True
        Me.LblSecurityName.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblSecurityName.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblSecurityName.Location = New System.Drawing.Point(42, 227)
        Me.LblSecurityName.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LblSecurityName.Name = "LblSecurityName"
        Me.LblSecurityName.Size = New System.Drawing.Size(658, 34)
        Me.LblSecurityName.TabIndex = 140
        Me.LblSecurityName.Text = "-"
        '
        'DtTradeDate
        '
        Me.DtTradeDate.EditValue = Nothing
        Me.DtTradeDate.Location = New System.Drawing.Point(921, 194)
        Me.DtTradeDate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DtTradeDate.Name = "DtTradeDate"
        Me.DtTradeDate.Properties.AllowFocused = False
        Me.DtTradeDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DtTradeDate.Properties.Appearance.Options.UseBackColor = True
        Me.DtTradeDate.Properties.Appearance.Options.UseTextOptions = True
        Me.DtTradeDate.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.DtTradeDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtTradeDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DtTradeDate.Size = New System.Drawing.Size(188, 28)
        Me.DtTradeDate.TabIndex = 8
        '
        'LblTradeDate
        '
        Me.LblTradeDate.Location = New System.Drawing.Point(734, 199)
        Me.LblTradeDate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LblTradeDate.Name = "LblTradeDate"
        Me.LblTradeDate.Size = New System.Drawing.Size(94, 19)
        Me.LblTradeDate.TabIndex = 87
        Me.LblTradeDate.Text = "LblTradeDate"
        '
        'ChartPrice
        '
        XyDiagram1.AxisX.VisibleInPanesSerializable = "-1"
        XyDiagram1.AxisY.AutoScaleBreaks.Enabled = True
        XyDiagram1.AxisY.VisibleInPanesSerializable = "-1"
        XyDiagram1.PaneDistance = 2
        Me.ChartPrice.Diagram = XyDiagram1
        Me.ChartPrice.Legend.Border.Visibility = DevExpress.Utils.DefaultBoolean.[True]
        Me.ChartPrice.Legend.MarkerMode = DevExpress.XtraCharts.LegendMarkerMode.CheckBoxAndMarker
        Me.ChartPrice.Legend.Name = "Default Legend"
        Me.ChartPrice.Legend.TextVisible = False
        Me.ChartPrice.Legend.Visibility = DevExpress.Utils.DefaultBoolean.[False]
        Me.ChartPrice.Location = New System.Drawing.Point(42, 66)
        Me.ChartPrice.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ChartPrice.Name = "ChartPrice"
        Series1.ArgumentDataMember = "PriceDate"
        Series1.LabelsVisibility = DevExpress.Utils.DefaultBoolean.[True]
        Series1.Name = "Price"
        Series1.ValueDataMembersSerializable = "Price"
        LineSeriesView1.ColorEach = True
        LineSeriesView1.LineMarkerOptions.Kind = DevExpress.XtraCharts.MarkerKind.Diamond
        LineSeriesView1.MarkerVisibility = DevExpress.Utils.DefaultBoolean.[True]
        Series1.View = LineSeriesView1
        Me.ChartPrice.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series1}
        Me.ChartPrice.SeriesTemplate.View = LineSeriesView2
        Me.ChartPrice.Size = New System.Drawing.Size(658, 159)
        Me.ChartPrice.TabIndex = 139
        '
        'DtSettleDate
        '
        Me.DtSettleDate.EditValue = Nothing
        Me.DtSettleDate.Location = New System.Drawing.Point(921, 229)
        Me.DtSettleDate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DtSettleDate.Name = "DtSettleDate"
        Me.DtSettleDate.Properties.AllowFocused = False
        Me.DtSettleDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DtSettleDate.Properties.Appearance.Options.UseBackColor = True
        Me.DtSettleDate.Properties.Appearance.Options.UseTextOptions = True
        Me.DtSettleDate.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.DtSettleDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtSettleDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DtSettleDate.Size = New System.Drawing.Size(188, 28)
        Me.DtSettleDate.TabIndex = 9
        '
        'LblSettleDate
        '
        Me.LblSettleDate.Location = New System.Drawing.Point(734, 234)
        Me.LblSettleDate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LblSettleDate.Name = "LblSettleDate"
        Me.LblSettleDate.Size = New System.Drawing.Size(92, 19)
        Me.LblSettleDate.TabIndex = 88
        Me.LblSettleDate.Text = "LblSettleDate"
        '
        'CmbTranType
        '
        Me.CmbTranType.Location = New System.Drawing.Point(921, 89)
        Me.CmbTranType.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CmbTranType.Name = "CmbTranType"
        Me.CmbTranType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbTranType.Properties.Items.AddRange(New Object() {"BUY", "SELL"})
        Me.CmbTranType.Properties.ReadOnly = True
        Me.CmbTranType.Size = New System.Drawing.Size(150, 28)
        Me.CmbTranType.TabIndex = 5
        '
        'LblTransactionType
        '
        Me.LblTransactionType.Location = New System.Drawing.Point(734, 94)
        Me.LblTransactionType.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LblTransactionType.Name = "LblTransactionType"
        Me.LblTransactionType.Size = New System.Drawing.Size(138, 19)
        Me.LblTransactionType.TabIndex = 137
        Me.LblTransactionType.Text = "LblTransactionType"
        '
        'BtnMoreDetails
        '
        Me.BtnMoreDetails.Enabled = False
        Me.BtnMoreDetails.ImageOptions.Image = CType(resources.GetObject("BtnMoreDetails.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnMoreDetails.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.BtnMoreDetails.Location = New System.Drawing.Point(1152, 171)
        Me.BtnMoreDetails.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BtnMoreDetails.Name = "BtnMoreDetails"
        Me.BtnMoreDetails.Size = New System.Drawing.Size(150, 88)
        Me.BtnMoreDetails.TabIndex = 10
        Me.BtnMoreDetails.Text = "BtnMoreDetails"
        '
        'LblCurrency
        '
        Me.LblCurrency.Location = New System.Drawing.Point(734, 129)
        Me.LblCurrency.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LblCurrency.Name = "LblCurrency"
        Me.LblCurrency.Size = New System.Drawing.Size(84, 19)
        Me.LblCurrency.TabIndex = 131
        Me.LblCurrency.Text = "LblCurrency"
        '
        'TxtCurrency
        '
        Me.TxtCurrency.Location = New System.Drawing.Point(921, 124)
        Me.TxtCurrency.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtCurrency.Name = "TxtCurrency"
        Me.TxtCurrency.Properties.AllowFocused = False
        Me.TxtCurrency.Properties.ReadOnly = True
        Me.TxtCurrency.Size = New System.Drawing.Size(188, 28)
        Me.TxtCurrency.TabIndex = 6
        '
        'TxtLastPrice
        '
        Me.TxtLastPrice.Location = New System.Drawing.Point(921, 159)
        Me.TxtLastPrice.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtLastPrice.Name = "TxtLastPrice"
        Me.TxtLastPrice.Properties.AllowFocused = False
        Me.TxtLastPrice.Properties.ReadOnly = True
        Me.TxtLastPrice.Size = New System.Drawing.Size(188, 28)
        Me.TxtLastPrice.TabIndex = 7
        '
        'LblLastPrice
        '
        Me.LblLastPrice.Location = New System.Drawing.Point(734, 164)
        Me.LblLastPrice.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LblLastPrice.Name = "LblLastPrice"
        Me.LblLastPrice.Size = New System.Drawing.Size(83, 19)
        Me.LblLastPrice.TabIndex = 116
        Me.LblLastPrice.Text = "LblLastPrice"
        '
        'GrpOrderPanel
        '
        Me.GrpOrderPanel.Controls.Add(Me.TxtPrice)
        Me.GrpOrderPanel.Controls.Add(Me.BtnListOrder)
        Me.GrpOrderPanel.Controls.Add(Me.CmbStock)
        Me.GrpOrderPanel.Controls.Add(Me.LblSecCode)
        Me.GrpOrderPanel.Controls.Add(Me.LblPrice)
        Me.GrpOrderPanel.Controls.Add(Me.CmbBroker)
        Me.GrpOrderPanel.Controls.Add(Me.TxtCPName)
        Me.GrpOrderPanel.Controls.Add(Me.LblCP)
        Me.GrpOrderPanel.Dock = System.Windows.Forms.DockStyle.Left
        Me.GrpOrderPanel.Location = New System.Drawing.Point(2, 2)
        Me.GrpOrderPanel.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GrpOrderPanel.Name = "GrpOrderPanel"
        Me.GrpOrderPanel.Size = New System.Drawing.Size(610, 287)
        Me.GrpOrderPanel.TabIndex = 0
        Me.GrpOrderPanel.Text = "GrpOrderPanel"
        '
        'TxtPrice
        '
        Me.TxtPrice.Location = New System.Drawing.Point(201, 96)
        Me.TxtPrice.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtPrice.Name = "TxtPrice"
        Me.TxtPrice.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtPrice.Properties.Appearance.Options.UseBackColor = True
        Me.TxtPrice.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtPrice.Size = New System.Drawing.Size(225, 28)
        Me.TxtPrice.TabIndex = 2
        '
        'BtnListOrder
        '
        Me.BtnListOrder.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnListOrder.ImageOptions.Image = CType(resources.GetObject("BtnListOrder.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnListOrder.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.RightCenter
        Me.BtnListOrder.Location = New System.Drawing.Point(435, 61)
        Me.BtnListOrder.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BtnListOrder.Name = "BtnListOrder"
        Me.BtnListOrder.Size = New System.Drawing.Size(45, 29)
        Me.BtnListOrder.TabIndex = 1
        '
        'CmbStock
        '
        Me.CmbStock.EditValue = ""
        Me.CmbStock.Location = New System.Drawing.Point(201, 61)
        Me.CmbStock.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CmbStock.Name = "CmbStock"
        Me.CmbStock.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbStock.Properties.Appearance.Options.UseBackColor = True
        Me.CmbStock.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbStock.Properties.NullText = ""
        Me.CmbStock.Properties.PopupFormMinSize = New System.Drawing.Size(450, 0)
        Me.CmbStock.Properties.PopupWidth = 525
        Me.CmbStock.Size = New System.Drawing.Size(225, 28)
        Me.CmbStock.TabIndex = 0
        '
        'LblSecCode
        '
        Me.LblSecCode.Location = New System.Drawing.Point(40, 66)
        Me.LblSecCode.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LblSecCode.Name = "LblSecCode"
        Me.LblSecCode.Size = New System.Drawing.Size(95, 19)
        Me.LblSecCode.TabIndex = 6
        Me.LblSecCode.Text = "LblStockCode"
        '
        'LblPrice
        '
        Me.LblPrice.Location = New System.Drawing.Point(40, 101)
        Me.LblPrice.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LblPrice.Name = "LblPrice"
        Me.LblPrice.Size = New System.Drawing.Size(55, 19)
        Me.LblPrice.TabIndex = 83
        Me.LblPrice.Text = "LblPrice"
        '
        'CmbBroker
        '
        Me.CmbBroker.Location = New System.Drawing.Point(201, 132)
        Me.CmbBroker.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CmbBroker.Name = "CmbBroker"
        Me.CmbBroker.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbBroker.Properties.Appearance.Options.UseBackColor = True
        Me.CmbBroker.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbBroker.Properties.DropDownRows = 8
        Me.CmbBroker.Properties.HotTrackItems = False
        Me.CmbBroker.Properties.NullText = ""
        Me.CmbBroker.Properties.PopupWidth = 525
        Me.CmbBroker.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbBroker.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbBroker.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbBroker.Size = New System.Drawing.Size(228, 28)
        Me.CmbBroker.TabIndex = 3
        '
        'TxtCPName
        '
        Me.TxtCPName.Location = New System.Drawing.Point(201, 167)
        Me.TxtCPName.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtCPName.Name = "TxtCPName"
        Me.TxtCPName.Properties.AllowFocused = False
        Me.TxtCPName.Properties.ReadOnly = True
        Me.TxtCPName.Size = New System.Drawing.Size(375, 28)
        Me.TxtCPName.TabIndex = 4
        '
        'LblCP
        '
        Me.LblCP.Location = New System.Drawing.Point(40, 136)
        Me.LblCP.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LblCP.Name = "LblCP"
        Me.LblCP.Size = New System.Drawing.Size(40, 19)
        Me.LblCP.TabIndex = 119
        Me.LblCP.Text = "LblCP"
        '
        'PnFooter
        '
        Me.PnFooter.Controls.Add(Me.PnNetPurchaseThreshold)
        Me.PnFooter.Controls.Add(Me.BtnPrint)
        Me.PnFooter.Controls.Add(Me.BtnSave)
        Me.PnFooter.Controls.Add(Me.BtnIncreaseLimit)
        Me.PnFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnFooter.Location = New System.Drawing.Point(0, 789)
        Me.PnFooter.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PnFooter.Name = "PnFooter"
        Me.PnFooter.Size = New System.Drawing.Size(2049, 88)
        Me.PnFooter.TabIndex = 13
        '
        'PnNetPurchaseThreshold
        '
        Me.PnNetPurchaseThreshold.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PnNetPurchaseThreshold.Controls.Add(Me.LblNPTAmt)
        Me.PnNetPurchaseThreshold.Controls.Add(Me.LblCPLAmt)
        Me.PnNetPurchaseThreshold.Controls.Add(Me.LblNPT)
        Me.PnNetPurchaseThreshold.Controls.Add(Me.LblCPL)
        Me.PnNetPurchaseThreshold.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnNetPurchaseThreshold.Location = New System.Drawing.Point(1223, 2)
        Me.PnNetPurchaseThreshold.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PnNetPurchaseThreshold.Name = "PnNetPurchaseThreshold"
        Me.PnNetPurchaseThreshold.Size = New System.Drawing.Size(554, 84)
        Me.PnNetPurchaseThreshold.TabIndex = 111
        '
        'LblNPTAmt
        '
        Me.LblNPTAmt.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LblNPTAmt.Appearance.Options.UseForeColor = True
        Me.LblNPTAmt.Location = New System.Drawing.Point(250, 47)
        Me.LblNPTAmt.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LblNPTAmt.Name = "LblNPTAmt"
        Me.LblNPTAmt.Size = New System.Drawing.Size(81, 19)
        Me.LblNPTAmt.TabIndex = 17
        Me.LblNPTAmt.Text = "LblNPTAmt"
        Me.LblNPTAmt.Visible = False
        '
        'LblCPLAmt
        '
        Me.LblCPLAmt.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LblCPLAmt.Appearance.Options.UseForeColor = True
        Me.LblCPLAmt.Location = New System.Drawing.Point(250, 16)
        Me.LblCPLAmt.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LblCPLAmt.Name = "LblCPLAmt"
        Me.LblCPLAmt.Size = New System.Drawing.Size(78, 19)
        Me.LblCPLAmt.TabIndex = 16
        Me.LblCPLAmt.Text = "LblCPLAmt"
        Me.LblCPLAmt.Visible = False
        '
        'LblNPT
        '
        Me.LblNPT.Location = New System.Drawing.Point(27, 47)
        Me.LblNPT.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LblNPT.Name = "LblNPT"
        Me.LblNPT.Size = New System.Drawing.Size(51, 19)
        Me.LblNPT.TabIndex = 15
        Me.LblNPT.Text = "LblNPT"
        Me.LblNPT.Visible = False
        '
        'LblCPL
        '
        Me.LblCPL.Location = New System.Drawing.Point(27, 16)
        Me.LblCPL.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LblCPL.Name = "LblCPL"
        Me.LblCPL.Size = New System.Drawing.Size(48, 19)
        Me.LblCPL.TabIndex = 14
        Me.LblCPL.Text = "LblCPL"
        Me.LblCPL.Visible = False
        '
        'BtnPrint
        '
        Me.BtnPrint.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnPrint.Enabled = False
        Me.BtnPrint.ImageOptions.Image = CType(resources.GetObject("BtnPrint.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnPrint.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.BtnPrint.Location = New System.Drawing.Point(1777, 2)
        Me.BtnPrint.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.Size = New System.Drawing.Size(120, 84)
        Me.BtnPrint.TabIndex = 13
        Me.BtnPrint.Text = "BtnPrint"
        Me.BtnPrint.Visible = False
        '
        'BtnSave
        '
        Me.BtnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSave.ImageOptions.Image = CType(resources.GetObject("BtnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.BtnSave.Location = New System.Drawing.Point(1897, 2)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(150, 84)
        Me.BtnSave.TabIndex = 14
        Me.BtnSave.Text = "BtnSave"
        '
        'BtnIncreaseLimit
        '
        Me.BtnIncreaseLimit.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnIncreaseLimit.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnIncreaseLimit.ImageOptions.Image = CType(resources.GetObject("BtnIncreaseLimit.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnIncreaseLimit.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.BtnIncreaseLimit.Location = New System.Drawing.Point(2, 2)
        Me.BtnIncreaseLimit.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BtnIncreaseLimit.Name = "BtnIncreaseLimit"
        Me.BtnIncreaseLimit.Size = New System.Drawing.Size(120, 84)
        Me.BtnIncreaseLimit.TabIndex = 12
        Me.BtnIncreaseLimit.Text = "BtnIncreaseLimit"
        '
        'GridOrderAmend
        '
        Me.GridOrderAmend.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridOrderAmend.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridOrderAmend.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        GridLevelNode1.RelationName = "Level1"
        Me.GridOrderAmend.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.GridOrderAmend.Location = New System.Drawing.Point(0, 291)
        Me.GridOrderAmend.MainView = Me.GridView
        Me.GridOrderAmend.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GridOrderAmend.Name = "GridOrderAmend"
        Me.GridOrderAmend.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.TxtQuantity})
        Me.GridOrderAmend.Size = New System.Drawing.Size(2049, 498)
        Me.GridOrderAmend.TabIndex = 11
        Me.GridOrderAmend.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Appearance.EvenRow.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridView.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView.Appearance.FixedLine.BackColor = System.Drawing.Color.Transparent
        Me.GridView.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvColPCM, Me.GvColManager, Me.GvColqFundCode, Me.GvColFundName, Me.GvColFundValue, Me.GvColFundCurrency, Me.GvColERate, Me.GvColCurrentPerc, Me.GvColTargetPerc, Me.GvColCurrentHolding, Me.GvColRulesMax, Me.GvColQuantity, Me.GvColRemark})
        Me.GridView.DetailHeight = 512
        Me.GridView.FixedLineWidth = 3
        Me.GridView.GridControl = Me.GridOrderAmend
        Me.GridView.GroupRowHeight = 0
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.Click
        Me.GridView.OptionsCustomization.AllowFilter = False
        Me.GridView.OptionsCustomization.AllowSort = False
        Me.GridView.OptionsMenu.EnableColumnMenu = False
        Me.GridView.OptionsMenu.EnableFooterMenu = False
        Me.GridView.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView.OptionsView.ColumnAutoWidth = False
        Me.GridView.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView.OptionsView.ShowChildrenInGroupPanel = True
        Me.GridView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridView.OptionsView.ShowFooter = True
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'GvColPCM
        '
        Me.GvColPCM.Caption = "GvColPCM"
        Me.GvColPCM.FieldName = "qRepresentativeID"
        Me.GvColPCM.MinWidth = 30
        Me.GvColPCM.Name = "GvColPCM"
        Me.GvColPCM.OptionsColumn.AllowEdit = False
        Me.GvColPCM.Width = 112
        '
        'GvColManager
        '
        Me.GvColManager.Caption = "GvColManager"
        Me.GvColManager.FieldName = "qManagerCode"
        Me.GvColManager.MinWidth = 30
        Me.GvColManager.Name = "GvColManager"
        Me.GvColManager.OptionsColumn.AllowEdit = False
        Me.GvColManager.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[True]
        Me.GvColManager.OptionsColumn.AllowMove = False
        Me.GvColManager.Width = 129
        '
        'GvColqFundCode
        '
        Me.GvColqFundCode.Caption = "GvColqFundCode"
        Me.GvColqFundCode.FieldName = "qFundCode"
        Me.GvColqFundCode.MinWidth = 30
        Me.GvColqFundCode.Name = "GvColqFundCode"
        Me.GvColqFundCode.OptionsColumn.AllowEdit = False
        Me.GvColqFundCode.Width = 112
        '
        'GvColFundName
        '
        Me.GvColFundName.Caption = "GvColFundName"
        Me.GvColFundName.FieldName = "FundName"
        Me.GvColFundName.MinWidth = 225
        Me.GvColFundName.Name = "GvColFundName"
        Me.GvColFundName.OptionsColumn.AllowEdit = False
        Me.GvColFundName.OptionsColumn.AllowMove = False
        Me.GvColFundName.Width = 283
        '
        'GvColFundValue
        '
        Me.GvColFundValue.Caption = "GvColFundValue"
        Me.GvColFundValue.DisplayFormat.FormatString = "{0:n}"
        Me.GvColFundValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColFundValue.FieldName = "FundValue"
        Me.GvColFundValue.MinWidth = 150
        Me.GvColFundValue.Name = "GvColFundValue"
        Me.GvColFundValue.OptionsColumn.AllowEdit = False
        Me.GvColFundValue.OptionsColumn.AllowMove = False
        Me.GvColFundValue.Width = 160
        '
        'GvColFundCurrency
        '
        Me.GvColFundCurrency.AppearanceCell.Options.UseTextOptions = True
        Me.GvColFundCurrency.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvColFundCurrency.Caption = "GvColFundCurrency"
        Me.GvColFundCurrency.FieldName = "FundCurrency"
        Me.GvColFundCurrency.MinWidth = 30
        Me.GvColFundCurrency.Name = "GvColFundCurrency"
        Me.GvColFundCurrency.OptionsColumn.AllowEdit = False
        Me.GvColFundCurrency.OptionsColumn.AllowMove = False
        Me.GvColFundCurrency.Width = 112
        '
        'GvColERate
        '
        Me.GvColERate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvColERate.AppearanceCell.Options.UseBackColor = True
        Me.GvColERate.Caption = "GvColERate"
        Me.GvColERate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColERate.FieldName = "ERate"
        Me.GvColERate.MinWidth = 30
        Me.GvColERate.Name = "GvColERate"
        Me.GvColERate.Width = 112
        '
        'GvColCurrentPerc
        '
        Me.GvColCurrentPerc.Caption = "GvColCurrentPerc"
        Me.GvColCurrentPerc.DisplayFormat.FormatString = "n4"
        Me.GvColCurrentPerc.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColCurrentPerc.FieldName = "CPercent"
        Me.GvColCurrentPerc.MinWidth = 75
        Me.GvColCurrentPerc.Name = "GvColCurrentPerc"
        Me.GvColCurrentPerc.OptionsColumn.AllowEdit = False
        Me.GvColCurrentPerc.OptionsColumn.AllowMove = False
        Me.GvColCurrentPerc.Width = 120
        '
        'GvColTargetPerc
        '
        Me.GvColTargetPerc.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvColTargetPerc.AppearanceCell.Options.UseBackColor = True
        Me.GvColTargetPerc.Caption = "GvColTargetPerc"
        Me.GvColTargetPerc.DisplayFormat.FormatString = "n4"
        Me.GvColTargetPerc.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColTargetPerc.FieldName = "TPercent"
        Me.GvColTargetPerc.MinWidth = 75
        Me.GvColTargetPerc.Name = "GvColTargetPerc"
        Me.GvColTargetPerc.Width = 106
        '
        'GvColCurrentHolding
        '
        Me.GvColCurrentHolding.Caption = "GvColCurrentHolding"
        Me.GvColCurrentHolding.DisplayFormat.FormatString = "{0:n}"
        Me.GvColCurrentHolding.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColCurrentHolding.FieldName = "CurrentHolding"
        Me.GvColCurrentHolding.MinWidth = 150
        Me.GvColCurrentHolding.Name = "GvColCurrentHolding"
        Me.GvColCurrentHolding.OptionsColumn.AllowEdit = False
        Me.GvColCurrentHolding.OptionsColumn.AllowMove = False
        Me.GvColCurrentHolding.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CurrentHolding", "{0:n}")})
        Me.GvColCurrentHolding.Width = 150
        '
        'GvColRulesMax
        '
        Me.GvColRulesMax.Caption = "GvColRulesMax"
        Me.GvColRulesMax.DisplayFormat.FormatString = "{0:n}"
        Me.GvColRulesMax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColRulesMax.FieldName = "RuleMax"
        Me.GvColRulesMax.ImageOptions.Alignment = System.Drawing.StringAlignment.Far
        Me.GvColRulesMax.MinWidth = 150
        Me.GvColRulesMax.Name = "GvColRulesMax"
        Me.GvColRulesMax.OptionsColumn.AllowEdit = False
        Me.GvColRulesMax.OptionsColumn.AllowMove = False
        Me.GvColRulesMax.Width = 22
        '
        'GvColQuantity
        '
        Me.GvColQuantity.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvColQuantity.AppearanceCell.Options.UseBackColor = True
        Me.GvColQuantity.Caption = "GvColQuantity"
        Me.GvColQuantity.ColumnEdit = Me.TxtQuantity
        Me.GvColQuantity.DisplayFormat.FormatString = "{0:n}"
        Me.GvColQuantity.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColQuantity.FieldName = "Quantity"
        Me.GvColQuantity.MinWidth = 225
        Me.GvColQuantity.Name = "GvColQuantity"
        Me.GvColQuantity.OptionsColumn.AllowMove = False
        Me.GvColQuantity.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Quantity", "{0:n}")})
        Me.GvColQuantity.Width = 165
        '
        'TxtQuantity
        '
        Me.TxtQuantity.AutoHeight = False
        Me.TxtQuantity.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtQuantity.Name = "TxtQuantity"
        '
        'GvColRemark
        '
        Me.GvColRemark.Caption = "GvColRemark"
        Me.GvColRemark.FieldName = "Remark"
        Me.GvColRemark.MinWidth = 225
        Me.GvColRemark.Name = "GvColRemark"
        Me.GvColRemark.Width = 112
        '
        'UcRSOrderAmendment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridOrderAmend)
        Me.Controls.Add(Me.PnFooter)
        Me.Controls.Add(Me.PnHeader)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "UcRSOrderAmendment"
        Me.Size = New System.Drawing.Size(2049, 877)
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        CType(Me.GrpOrderRelatedInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpOrderRelatedInfo.ResumeLayout(False)
        Me.GrpOrderRelatedInfo.PerformLayout()
        CType(Me.DtTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtTradeDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(XyDiagram1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LineSeriesView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LineSeriesView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtSettleDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbTranType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtLastPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpOrderPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpOrderPanel.ResumeLayout(False)
        Me.GrpOrderPanel.PerformLayout()
        CType(Me.TxtPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbStock.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbBroker.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCPName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnFooter.ResumeLayout(False)
        CType(Me.PnNetPurchaseThreshold, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnNetPurchaseThreshold.ResumeLayout(False)
        Me.PnNetPurchaseThreshold.PerformLayout()
        CType(Me.GridOrderAmend, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
