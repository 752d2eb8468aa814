Partial Class UcRSOrderMultiFund
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim XyDiagram1 As DevExpress.XtraCharts.XYDiagram = New DevExpress.XtraCharts.XYDiagram()
        Dim Series1 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim LineSeriesView1 As DevExpress.XtraCharts.LineSeriesView = New DevExpress.XtraCharts.LineSeriesView()
        Dim LineSeriesView2 As DevExpress.XtraCharts.LineSeriesView = New DevExpress.XtraCharts.LineSeriesView()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRSOrderMultiFund))
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Me.CmbTradingMode = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ChkCmbMng = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.GrpInformation = New DevExpress.XtraEditors.GroupControl()
        Me.LblLastPrice = New DevExpress.XtraEditors.LabelControl()
        Me.LblCurrency = New DevExpress.XtraEditors.LabelControl()
        Me.LblSecName = New DevExpress.XtraEditors.LabelControl()
        Me.ChartPrice = New DevExpress.XtraCharts.ChartControl()
        Me.BtnMoreDetails = New DevExpress.XtraEditors.SimpleButton()
        Me.TxtLastPrice = New DevExpress.XtraEditors.TextEdit()
        Me.TxtCurrency = New DevExpress.XtraEditors.TextEdit()
        Me.DtSettleDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblSettleDate = New DevExpress.XtraEditors.LabelControl()
        Me.DtTradeDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblTradeDate = New DevExpress.XtraEditors.LabelControl()
        Me.GrpOrder = New DevExpress.XtraEditors.GroupControl()
        Me.LblManger = New DevExpress.XtraEditors.LabelControl()
        Me.LblTradingMode = New DevExpress.XtraEditors.LabelControl()
        Me.BtnStrategy = New DevExpress.XtraEditors.SimpleButton()
        Me.TxtPrice = New DevExpress.XtraEditors.TextEdit()
        Me.CmbBuySell = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.CmbSec = New FendarenControls.FendarenLookUpEdit()
        Me.CmbExchange = New FendarenControls.FendarenLookUpEdit()
        Me.LblPrice = New DevExpress.XtraEditors.LabelControl()
        Me.LblSecCode = New DevExpress.XtraEditors.LabelControl()
        Me.LblExchange = New DevExpress.XtraEditors.LabelControl()
        Me.LblTransactionType = New DevExpress.XtraEditors.LabelControl()
        Me.PnFooter = New DevExpress.XtraEditors.PanelControl()
        Me.PnDailyPurchaseThreshold = New DevExpress.XtraEditors.PanelControl()
        Me.LblNPTAmt = New DevExpress.XtraEditors.LabelControl()
        Me.LblCPLAmt = New DevExpress.XtraEditors.LabelControl()
        Me.LblNPT = New DevExpress.XtraEditors.LabelControl()
        Me.LblCPL = New DevExpress.XtraEditors.LabelControl()
        Me.BtnBreachLimit = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnPrintDealingInstruction = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnRsSave = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnIncreaseLimit = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnFavBroker = New DevExpress.XtraEditors.SimpleButton()
        Me.GridStockMain = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvColManager = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColFundName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColFundValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColFundCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColERate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColVeto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColRulesMax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColCurrentHolding = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColFreezeHolding = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColCurrentPerc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColTargetPerc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColBroker1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TxtBrokerAmt = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GvColBroker2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColBroker3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColBroker4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColBroker5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColGrossProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColRemark = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DvpSave = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.CmbTradingMode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkCmbMng.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.GrpInformation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpInformation.SuspendLayout()
        CType(Me.ChartPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(XyDiagram1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LineSeriesView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LineSeriesView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtLastPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtSettleDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtTradeDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpOrder.SuspendLayout()
        CType(Me.TxtPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbBuySell.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbSec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbExchange.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnFooter.SuspendLayout()
        CType(Me.PnDailyPurchaseThreshold, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnDailyPurchaseThreshold.SuspendLayout()
        CType(Me.GridStockMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtBrokerAmt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DvpSave, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CmbTradingMode
        '
        Me.CmbTradingMode.Location = New System.Drawing.Point(145, 43)
        Me.CmbTradingMode.Name = "CmbTradingMode"
        Me.CmbTradingMode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbTradingMode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbTradingMode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbTradingMode.Properties.Items.AddRange(New Object() {"By Fund Manager", "By Fund Group", "By Strategy"})
        Me.CmbTradingMode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.CmbTradingMode.Size = New System.Drawing.Size(150, 20)
        Me.CmbTradingMode.TabIndex = 0
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.DvpSave.SetValidationRule(Me.CmbTradingMode, ConditionValidationRule1)
        '
        'ChkCmbMng
        '
        Me.ChkCmbMng.EditValue = ""
        Me.ChkCmbMng.Location = New System.Drawing.Point(145, 66)
        Me.ChkCmbMng.Name = "ChkCmbMng"
        Me.ChkCmbMng.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ChkCmbMng.Properties.Appearance.Options.UseBackColor = True
        Me.ChkCmbMng.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ChkCmbMng.Properties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Flat
        Me.ChkCmbMng.Properties.PopupFormMinSize = New System.Drawing.Size(300, 400)
        Me.ChkCmbMng.Size = New System.Drawing.Size(150, 20)
        Me.ChkCmbMng.TabIndex = 1
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.GrpInformation)
        Me.PnHeader.Controls.Add(Me.GrpOrder)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(1366, 200)
        Me.PnHeader.TabIndex = 7
        '
        'GrpInformation
        '
        Me.GrpInformation.Controls.Add(Me.LblLastPrice)
        Me.GrpInformation.Controls.Add(Me.LblCurrency)
        Me.GrpInformation.Controls.Add(Me.LblSecName)
        Me.GrpInformation.Controls.Add(Me.ChartPrice)
        Me.GrpInformation.Controls.Add(Me.BtnMoreDetails)
        Me.GrpInformation.Controls.Add(Me.TxtLastPrice)
        Me.GrpInformation.Controls.Add(Me.TxtCurrency)
        Me.GrpInformation.Controls.Add(Me.DtSettleDate)
        Me.GrpInformation.Controls.Add(Me.LblSettleDate)
        Me.GrpInformation.Controls.Add(Me.DtTradeDate)
        Me.GrpInformation.Controls.Add(Me.LblTradeDate)
        Me.GrpInformation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpInformation.Location = New System.Drawing.Point(342, 2)
        Me.GrpInformation.Name = "GrpInformation"
        Me.GrpInformation.Size = New System.Drawing.Size(1022, 196)
        Me.GrpInformation.TabIndex = 2
        Me.GrpInformation.Text = "GrpInformation"
        '
        'LblLastPrice
        '
        Me.LblLastPrice.Location = New System.Drawing.Point(482, 115)
        Me.LblLastPrice.Name = "LblLastPrice"
        Me.LblLastPrice.Size = New System.Drawing.Size(56, 13)
        Me.LblLastPrice.TabIndex = 115
        Me.LblLastPrice.Text = "LblLastPrice"
        '
        'LblCurrency
        '
        Me.LblCurrency.Location = New System.Drawing.Point(482, 92)
        Me.LblCurrency.Name = "LblCurrency"
        Me.LblCurrency.Size = New System.Drawing.Size(57, 13)
        Me.LblCurrency.TabIndex = 114
        Me.LblCurrency.Text = "LblCurrency"
        '
        'LblSecName
        '
        Me.LblSecName.Appearance.Options.UseTextOptions = True
        Me.LblSecName.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblSecName.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblSecName.Location = New System.Drawing.Point(24, 156)
        Me.LblSecName.Name = "LblSecName"
        Me.LblSecName.Size = New System.Drawing.Size(439, 23)
        Me.LblSecName.TabIndex = 113
        Me.LblSecName.Text = "-"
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
        Me.ChartPrice.Location = New System.Drawing.Point(24, 46)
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
        Me.ChartPrice.Size = New System.Drawing.Size(439, 109)
        Me.ChartPrice.TabIndex = 112
        '
        'BtnMoreDetails
        '
        Me.BtnMoreDetails.Enabled = False
        Me.BtnMoreDetails.ImageOptions.Image = CType(resources.GetObject("BtnMoreDetails.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnMoreDetails.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnMoreDetails.Location = New System.Drawing.Point(715, 120)
        Me.BtnMoreDetails.Name = "BtnMoreDetails"
        Me.BtnMoreDetails.Size = New System.Drawing.Size(100, 60)
        Me.BtnMoreDetails.TabIndex = 111
        Me.BtnMoreDetails.Text = "BtnMoreDetails"
        '
        'TxtLastPrice
        '
        Me.TxtLastPrice.Location = New System.Drawing.Point(574, 112)
        Me.TxtLastPrice.Name = "TxtLastPrice"
        Me.TxtLastPrice.Properties.AllowFocused = False
        Me.TxtLastPrice.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLastPrice.Properties.Appearance.Options.UseFont = True
        Me.TxtLastPrice.Properties.ReadOnly = True
        Me.TxtLastPrice.Size = New System.Drawing.Size(100, 20)
        Me.TxtLastPrice.TabIndex = 108
        '
        'TxtCurrency
        '
        Me.TxtCurrency.Location = New System.Drawing.Point(574, 89)
        Me.TxtCurrency.Name = "TxtCurrency"
        Me.TxtCurrency.Properties.AllowFocused = False
        Me.TxtCurrency.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCurrency.Properties.Appearance.Options.UseFont = True
        Me.TxtCurrency.Properties.ReadOnly = True
        Me.TxtCurrency.Size = New System.Drawing.Size(100, 20)
        Me.TxtCurrency.TabIndex = 107
        '
        'DtSettleDate
        '
        Me.DtSettleDate.EditValue = Nothing
        Me.DtSettleDate.Location = New System.Drawing.Point(574, 158)
        Me.DtSettleDate.Name = "DtSettleDate"
        Me.DtSettleDate.Properties.AllowFocused = False
        Me.DtSettleDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DtSettleDate.Properties.Appearance.Options.UseBackColor = True
        Me.DtSettleDate.Properties.Appearance.Options.UseTextOptions = True
        Me.DtSettleDate.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.DtSettleDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtSettleDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DtSettleDate.Size = New System.Drawing.Size(125, 20)
        Me.DtSettleDate.TabIndex = 7
        '
        'LblSettleDate
        '
        Me.LblSettleDate.Location = New System.Drawing.Point(482, 159)
        Me.LblSettleDate.Name = "LblSettleDate"
        Me.LblSettleDate.Size = New System.Drawing.Size(64, 13)
        Me.LblSettleDate.TabIndex = 58
        Me.LblSettleDate.Text = "LblSettleDate"
        '
        'DtTradeDate
        '
        Me.DtTradeDate.EditValue = Nothing
        Me.DtTradeDate.Location = New System.Drawing.Point(574, 135)
        Me.DtTradeDate.Name = "DtTradeDate"
        Me.DtTradeDate.Properties.AllowFocused = False
        Me.DtTradeDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DtTradeDate.Properties.Appearance.Options.UseBackColor = True
        Me.DtTradeDate.Properties.Appearance.Options.UseTextOptions = True
        Me.DtTradeDate.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.DtTradeDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtTradeDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DtTradeDate.Size = New System.Drawing.Size(125, 20)
        Me.DtTradeDate.TabIndex = 6
        '
        'LblTradeDate
        '
        Me.LblTradeDate.Location = New System.Drawing.Point(482, 137)
        Me.LblTradeDate.Name = "LblTradeDate"
        Me.LblTradeDate.Size = New System.Drawing.Size(64, 13)
        Me.LblTradeDate.TabIndex = 23
        Me.LblTradeDate.Text = "LblTradeDate"
        '
        'GrpOrder
        '
        Me.GrpOrder.Controls.Add(Me.LblManger)
        Me.GrpOrder.Controls.Add(Me.LblTradingMode)
        Me.GrpOrder.Controls.Add(Me.BtnStrategy)
        Me.GrpOrder.Controls.Add(Me.TxtPrice)
        Me.GrpOrder.Controls.Add(Me.CmbBuySell)
        Me.GrpOrder.Controls.Add(Me.ChkCmbMng)
        Me.GrpOrder.Controls.Add(Me.CmbTradingMode)
        Me.GrpOrder.Controls.Add(Me.CmbSec)
        Me.GrpOrder.Controls.Add(Me.CmbExchange)
        Me.GrpOrder.Controls.Add(Me.LblPrice)
        Me.GrpOrder.Controls.Add(Me.LblSecCode)
        Me.GrpOrder.Controls.Add(Me.LblExchange)
        Me.GrpOrder.Controls.Add(Me.LblTransactionType)
        Me.GrpOrder.Dock = System.Windows.Forms.DockStyle.Left
        Me.GrpOrder.Location = New System.Drawing.Point(2, 2)
        Me.GrpOrder.Name = "GrpOrder"
        Me.GrpOrder.Size = New System.Drawing.Size(340, 196)
        Me.GrpOrder.TabIndex = 1
        Me.GrpOrder.Text = "GrpOrder"
        '
        'LblManger
        '
        Me.LblManger.Location = New System.Drawing.Point(39, 69)
        Me.LblManger.Name = "LblManger"
        Me.LblManger.Size = New System.Drawing.Size(49, 13)
        Me.LblManger.TabIndex = 115
        Me.LblManger.Text = "LblManger"
        '
        'LblTradingMode
        '
        Me.LblTradingMode.Location = New System.Drawing.Point(39, 46)
        Me.LblTradingMode.Name = "LblTradingMode"
        Me.LblTradingMode.Size = New System.Drawing.Size(75, 13)
        Me.LblTradingMode.TabIndex = 114
        Me.LblTradingMode.Text = "LblTradingMode"
        '
        'BtnStrategy
        '
        Me.BtnStrategy.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnStrategy.ImageOptions.Image = CType(resources.GetObject("BtnStrategy.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnStrategy.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.BtnStrategy.ImageOptions.ImageToTextIndent = 10
        Me.BtnStrategy.Location = New System.Drawing.Point(145, 66)
        Me.BtnStrategy.Name = "BtnStrategy"
        Me.BtnStrategy.Size = New System.Drawing.Size(150, 20)
        Me.BtnStrategy.TabIndex = 1
        Me.BtnStrategy.Text = "Strategy Order"
        Me.BtnStrategy.Visible = False
        '
        'TxtPrice
        '
        Me.TxtPrice.EditValue = ""
        Me.TxtPrice.Location = New System.Drawing.Point(145, 158)
        Me.TxtPrice.Name = "TxtPrice"
        Me.TxtPrice.Properties.AllowFocused = False
        Me.TxtPrice.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtPrice.Properties.Appearance.Options.UseBackColor = True
        Me.TxtPrice.Properties.Appearance.Options.UseTextOptions = True
        Me.TxtPrice.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtPrice.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtPrice.Size = New System.Drawing.Size(150, 20)
        Me.TxtPrice.TabIndex = 5
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.DvpSave.SetValidationRule(Me.TxtPrice, ConditionValidationRule2)
        '
        'CmbBuySell
        '
        Me.CmbBuySell.EditValue = ""
        Me.CmbBuySell.Location = New System.Drawing.Point(145, 89)
        Me.CmbBuySell.Name = "CmbBuySell"
        Me.CmbBuySell.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbBuySell.Properties.Appearance.Options.UseBackColor = True
        Me.CmbBuySell.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbBuySell.Properties.Items.AddRange(New Object() {"Buy", "Sell"})
        Me.CmbBuySell.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.CmbBuySell.Size = New System.Drawing.Size(100, 20)
        Me.CmbBuySell.TabIndex = 2
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.DvpSave.SetValidationRule(Me.CmbBuySell, ConditionValidationRule3)
        '
        'CmbSec
        '
        Me.CmbSec.Location = New System.Drawing.Point(145, 135)
        Me.CmbSec.Name = "CmbSec"
        Me.CmbSec.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbSec.Properties.Appearance.Options.UseBackColor = True
        Me.CmbSec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbSec.Properties.DropDownRows = 8
        Me.CmbSec.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbSec.Properties.HotTrackItems = False
        Me.CmbSec.Properties.NullText = ""
        Me.CmbSec.Properties.PopupFormMinSize = New System.Drawing.Size(300, 0)
        Me.CmbSec.Properties.PopupWidth = 350
        Me.CmbSec.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbSec.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbSec.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbSec.Size = New System.Drawing.Size(150, 20)
        Me.CmbSec.TabIndex = 4
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.DvpSave.SetValidationRule(Me.CmbSec, ConditionValidationRule4)
        '
        'CmbExchange
        '
        Me.CmbExchange.Location = New System.Drawing.Point(145, 112)
        Me.CmbExchange.Name = "CmbExchange"
        Me.CmbExchange.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbExchange.Properties.Appearance.Options.UseBackColor = True
        Me.CmbExchange.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbExchange.Properties.DropDownRows = 8
        Me.CmbExchange.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbExchange.Properties.HotTrackItems = False
        Me.CmbExchange.Properties.NullText = ""
        Me.CmbExchange.Properties.PopupWidth = 350
        Me.CmbExchange.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbExchange.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbExchange.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbExchange.Size = New System.Drawing.Size(101, 20)
        Me.CmbExchange.TabIndex = 3
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.DvpSave.SetValidationRule(Me.CmbExchange, ConditionValidationRule5)
        '
        'LblPrice
        '
        Me.LblPrice.Location = New System.Drawing.Point(39, 161)
        Me.LblPrice.Name = "LblPrice"
        Me.LblPrice.Size = New System.Drawing.Size(36, 13)
        Me.LblPrice.TabIndex = 21
        Me.LblPrice.Text = "LblPrice"
        '
        'LblSecCode
        '
        Me.LblSecCode.Location = New System.Drawing.Point(39, 138)
        Me.LblSecCode.Name = "LblSecCode"
        Me.LblSecCode.Size = New System.Drawing.Size(55, 13)
        Me.LblSecCode.TabIndex = 4
        Me.LblSecCode.Text = "LblSecCode"
        '
        'LblExchange
        '
        Me.LblExchange.Location = New System.Drawing.Point(39, 115)
        Me.LblExchange.Name = "LblExchange"
        Me.LblExchange.Size = New System.Drawing.Size(60, 13)
        Me.LblExchange.TabIndex = 2
        Me.LblExchange.Text = "LblExchange"
        '
        'LblTransactionType
        '
        Me.LblTransactionType.Location = New System.Drawing.Point(39, 92)
        Me.LblTransactionType.Name = "LblTransactionType"
        Me.LblTransactionType.Size = New System.Drawing.Size(93, 13)
        Me.LblTransactionType.TabIndex = 0
        Me.LblTransactionType.Text = "LblTransactionType"
        '
        'PnFooter
        '
        Me.PnFooter.Controls.Add(Me.PnDailyPurchaseThreshold)
        Me.PnFooter.Controls.Add(Me.BtnBreachLimit)
        Me.PnFooter.Controls.Add(Me.BtnPrintDealingInstruction)
        Me.PnFooter.Controls.Add(Me.BtnRsSave)
        Me.PnFooter.Controls.Add(Me.BtnIncreaseLimit)
        Me.PnFooter.Controls.Add(Me.BtnFavBroker)
        Me.PnFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnFooter.Location = New System.Drawing.Point(0, 540)
        Me.PnFooter.Name = "PnFooter"
        Me.PnFooter.Size = New System.Drawing.Size(1366, 60)
        Me.PnFooter.TabIndex = 8
        '
        'PnDailyPurchaseThreshold
        '
        Me.PnDailyPurchaseThreshold.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PnDailyPurchaseThreshold.Controls.Add(Me.LblNPTAmt)
        Me.PnDailyPurchaseThreshold.Controls.Add(Me.LblCPLAmt)
        Me.PnDailyPurchaseThreshold.Controls.Add(Me.LblNPT)
        Me.PnDailyPurchaseThreshold.Controls.Add(Me.LblCPL)
        Me.PnDailyPurchaseThreshold.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnDailyPurchaseThreshold.Location = New System.Drawing.Point(722, 2)
        Me.PnDailyPurchaseThreshold.Name = "PnDailyPurchaseThreshold"
        Me.PnDailyPurchaseThreshold.Size = New System.Drawing.Size(342, 56)
        Me.PnDailyPurchaseThreshold.TabIndex = 110
        '
        'LblNPTAmt
        '
        Me.LblNPTAmt.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LblNPTAmt.Appearance.Options.UseForeColor = True
        Me.LblNPTAmt.Location = New System.Drawing.Point(167, 32)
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
        Me.LblCPLAmt.Location = New System.Drawing.Point(167, 11)
        Me.LblCPLAmt.Name = "LblCPLAmt"
        Me.LblCPLAmt.Size = New System.Drawing.Size(50, 13)
        Me.LblCPLAmt.TabIndex = 16
        Me.LblCPLAmt.Text = "LblCPLAmt"
        Me.LblCPLAmt.Visible = False
        '
        'LblNPT
        '
        Me.LblNPT.Location = New System.Drawing.Point(18, 32)
        Me.LblNPT.Name = "LblNPT"
        Me.LblNPT.Size = New System.Drawing.Size(32, 13)
        Me.LblNPT.TabIndex = 15
        Me.LblNPT.Text = "LblNPT"
        Me.LblNPT.Visible = False
        '
        'LblCPL
        '
        Me.LblCPL.Location = New System.Drawing.Point(18, 11)
        Me.LblCPL.Name = "LblCPL"
        Me.LblCPL.Size = New System.Drawing.Size(31, 13)
        Me.LblCPL.TabIndex = 14
        Me.LblCPL.Text = "LblCPL"
        Me.LblCPL.Visible = False
        '
        'BtnBreachLimit
        '
        Me.BtnBreachLimit.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnBreachLimit.Enabled = False
        Me.BtnBreachLimit.ImageOptions.Image = CType(resources.GetObject("BtnBreachLimit.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnBreachLimit.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnBreachLimit.Location = New System.Drawing.Point(1064, 2)
        Me.BtnBreachLimit.Name = "BtnBreachLimit"
        Me.BtnBreachLimit.Size = New System.Drawing.Size(100, 56)
        Me.BtnBreachLimit.TabIndex = 12
        Me.BtnBreachLimit.Text = "BtnBreachLimit"
        Me.BtnBreachLimit.Visible = False
        '
        'BtnPrintDealingInstruction
        '
        Me.BtnPrintDealingInstruction.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnPrintDealingInstruction.Enabled = False
        Me.BtnPrintDealingInstruction.ImageOptions.Image = CType(resources.GetObject("BtnPrintDealingInstruction.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnPrintDealingInstruction.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnPrintDealingInstruction.Location = New System.Drawing.Point(1164, 2)
        Me.BtnPrintDealingInstruction.Name = "BtnPrintDealingInstruction"
        Me.BtnPrintDealingInstruction.Size = New System.Drawing.Size(100, 56)
        Me.BtnPrintDealingInstruction.TabIndex = 11
        Me.BtnPrintDealingInstruction.Text = "BtnPrintDealingInstruction"
        Me.BtnPrintDealingInstruction.Visible = False
        '
        'BtnRsSave
        '
        Me.BtnRsSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnRsSave.Enabled = False
        Me.BtnRsSave.ImageOptions.Image = CType(resources.GetObject("BtnRsSave.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRsSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnRsSave.Location = New System.Drawing.Point(1264, 2)
        Me.BtnRsSave.Name = "BtnRsSave"
        Me.BtnRsSave.Size = New System.Drawing.Size(100, 56)
        Me.BtnRsSave.TabIndex = 9
        Me.BtnRsSave.Text = "BtnRsSave"
        '
        'BtnIncreaseLimit
        '
        Me.BtnIncreaseLimit.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnIncreaseLimit.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnIncreaseLimit.ImageOptions.Image = CType(resources.GetObject("BtnIncreaseLimit.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnIncreaseLimit.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnIncreaseLimit.Location = New System.Drawing.Point(102, 2)
        Me.BtnIncreaseLimit.Name = "BtnIncreaseLimit"
        Me.BtnIncreaseLimit.Size = New System.Drawing.Size(100, 56)
        Me.BtnIncreaseLimit.TabIndex = 105
        Me.BtnIncreaseLimit.Text = "BtnIncreaseLimit"
        Me.BtnIncreaseLimit.Visible = False
        '
        'BtnFavBroker
        '
        Me.BtnFavBroker.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnFavBroker.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnFavBroker.ImageOptions.Image = CType(resources.GetObject("BtnFavBroker.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnFavBroker.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnFavBroker.Location = New System.Drawing.Point(2, 2)
        Me.BtnFavBroker.Name = "BtnFavBroker"
        Me.BtnFavBroker.Size = New System.Drawing.Size(100, 56)
        Me.BtnFavBroker.TabIndex = 101
        Me.BtnFavBroker.Text = "BtnFavBroker"
        '
        'GridStockMain
        '
        Me.GridStockMain.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridStockMain.Dock = System.Windows.Forms.DockStyle.Fill
        GridLevelNode1.RelationName = "Level1"
        Me.GridStockMain.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.GridStockMain.Location = New System.Drawing.Point(0, 200)
        Me.GridStockMain.MainView = Me.GridView
        Me.GridStockMain.Name = "GridStockMain"
        Me.GridStockMain.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.TxtBrokerAmt})
        Me.GridStockMain.Size = New System.Drawing.Size(1366, 340)
        Me.GridStockMain.TabIndex = 8
        Me.GridStockMain.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Appearance.EvenRow.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridView.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView.Appearance.FixedLine.BackColor = System.Drawing.Color.Transparent
        Me.GridView.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvColManager, Me.GvColFundCode, Me.GvColFundName, Me.GvColFundValue, Me.GvColFundCurrency, Me.GvColERate, Me.GvColVeto, Me.GvColRulesMax, Me.GvColCurrentHolding, Me.GvColFreezeHolding, Me.GvColCurrentPerc, Me.GvColTargetPerc, Me.GvColBroker1, Me.GvColBroker2, Me.GvColBroker3, Me.GvColBroker4, Me.GvColBroker5, Me.GvColGrossProceed, Me.GvColRemark})
        Me.GridView.GridControl = Me.GridStockMain
        Me.GridView.GroupRowHeight = 0
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.Click
        Me.GridView.OptionsCustomization.AllowFilter = False
        Me.GridView.OptionsCustomization.AllowSort = False
        Me.GridView.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridView.OptionsView.ColumnAutoWidth = False
        Me.GridView.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView.OptionsView.ShowChildrenInGroupPanel = True
        Me.GridView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridView.OptionsView.ShowFooter = True
        Me.GridView.OptionsView.ShowGroupPanel = False
        Me.GridView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GvColManager, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GvColManager
        '
        Me.GvColManager.Caption = "GvColManager"
        Me.GvColManager.FieldName = "qManagerCode"
        Me.GvColManager.Name = "GvColManager"
        Me.GvColManager.OptionsColumn.AllowEdit = False
        Me.GvColManager.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[True]
        Me.GvColManager.OptionsColumn.AllowMove = False
        Me.GvColManager.Visible = True
        Me.GvColManager.VisibleIndex = 0
        Me.GvColManager.Width = 74
        '
        'GvColFundCode
        '
        Me.GvColFundCode.Caption = "GvColFundCode"
        Me.GvColFundCode.FieldName = "qFundCode"
        Me.GvColFundCode.Name = "GvColFundCode"
        Me.GvColFundCode.Visible = True
        Me.GvColFundCode.VisibleIndex = 1
        Me.GvColFundCode.Width = 44
        '
        'GvColFundName
        '
        Me.GvColFundName.Caption = "GvColFundName"
        Me.GvColFundName.FieldName = "FundName"
        Me.GvColFundName.MinWidth = 150
        Me.GvColFundName.Name = "GvColFundName"
        Me.GvColFundName.OptionsColumn.AllowEdit = False
        Me.GvColFundName.OptionsColumn.AllowMove = False
        Me.GvColFundName.Visible = True
        Me.GvColFundName.VisibleIndex = 2
        Me.GvColFundName.Width = 150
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
        Me.GvColFundValue.OptionsColumn.AllowMove = False
        Me.GvColFundValue.Visible = True
        Me.GvColFundValue.VisibleIndex = 3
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
        Me.GvColFundCurrency.OptionsColumn.AllowMove = False
        Me.GvColFundCurrency.Visible = True
        Me.GvColFundCurrency.VisibleIndex = 4
        '
        'GvColERate
        '
        Me.GvColERate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvColERate.AppearanceCell.Options.UseBackColor = True
        Me.GvColERate.Caption = "GvColERate"
        Me.GvColERate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColERate.FieldName = "ERate"
        Me.GvColERate.Name = "GvColERate"
        Me.GvColERate.OptionsColumn.AllowMove = False
        Me.GvColERate.Visible = True
        Me.GvColERate.VisibleIndex = 5
        '
        'GvColVeto
        '
        Me.GvColVeto.Caption = "GvColVeto"
        Me.GvColVeto.FieldName = "Veto"
        Me.GvColVeto.MinWidth = 50
        Me.GvColVeto.Name = "GvColVeto"
        Me.GvColVeto.OptionsColumn.AllowEdit = False
        Me.GvColVeto.OptionsColumn.AllowMove = False
        Me.GvColVeto.Visible = True
        Me.GvColVeto.VisibleIndex = 6
        Me.GvColVeto.Width = 50
        '
        'GvColRulesMax
        '
        Me.GvColRulesMax.Caption = "GvColRulesMax"
        Me.GvColRulesMax.DisplayFormat.FormatString = "{0:n}"
        Me.GvColRulesMax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColRulesMax.FieldName = "RuleMax"
        Me.GvColRulesMax.ImageOptions.Alignment = System.Drawing.StringAlignment.Far
        Me.GvColRulesMax.MinWidth = 100
        Me.GvColRulesMax.Name = "GvColRulesMax"
        Me.GvColRulesMax.OptionsColumn.AllowEdit = False
        Me.GvColRulesMax.OptionsColumn.AllowMove = False
        Me.GvColRulesMax.Visible = True
        Me.GvColRulesMax.VisibleIndex = 7
        Me.GvColRulesMax.Width = 125
        '
        'GvColCurrentHolding
        '
        Me.GvColCurrentHolding.Caption = "GvColCurrentHolding"
        Me.GvColCurrentHolding.DisplayFormat.FormatString = "{0:n}"
        Me.GvColCurrentHolding.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColCurrentHolding.FieldName = "CurrentHolding"
        Me.GvColCurrentHolding.MinWidth = 100
        Me.GvColCurrentHolding.Name = "GvColCurrentHolding"
        Me.GvColCurrentHolding.OptionsColumn.AllowEdit = False
        Me.GvColCurrentHolding.OptionsColumn.AllowMove = False
        Me.GvColCurrentHolding.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CurrentHolding", "{0:n}")})
        Me.GvColCurrentHolding.Visible = True
        Me.GvColCurrentHolding.VisibleIndex = 8
        Me.GvColCurrentHolding.Width = 100
        '
        'GvColFreezeHolding
        '
        Me.GvColFreezeHolding.Caption = "GvColFreezeHolding"
        Me.GvColFreezeHolding.DisplayFormat.FormatString = "{0:n}"
        Me.GvColFreezeHolding.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColFreezeHolding.FieldName = "FreezeHolding"
        Me.GvColFreezeHolding.Name = "GvColFreezeHolding"
        Me.GvColFreezeHolding.Width = 100
        '
        'GvColCurrentPerc
        '
        Me.GvColCurrentPerc.Caption = "GvColCurrentPerc"
        Me.GvColCurrentPerc.DisplayFormat.FormatString = "n4"
        Me.GvColCurrentPerc.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColCurrentPerc.FieldName = "CPercent"
        Me.GvColCurrentPerc.MinWidth = 50
        Me.GvColCurrentPerc.Name = "GvColCurrentPerc"
        Me.GvColCurrentPerc.OptionsColumn.AllowEdit = False
        Me.GvColCurrentPerc.OptionsColumn.AllowMove = False
        Me.GvColCurrentPerc.Visible = True
        Me.GvColCurrentPerc.VisibleIndex = 9
        Me.GvColCurrentPerc.Width = 50
        '
        'GvColTargetPerc
        '
        Me.GvColTargetPerc.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvColTargetPerc.AppearanceCell.Options.UseBackColor = True
        Me.GvColTargetPerc.Caption = "GvColTargetPerc"
        Me.GvColTargetPerc.DisplayFormat.FormatString = "n4"
        Me.GvColTargetPerc.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColTargetPerc.FieldName = "TPercent"
        Me.GvColTargetPerc.MinWidth = 50
        Me.GvColTargetPerc.Name = "GvColTargetPerc"
        Me.GvColTargetPerc.OptionsColumn.AllowMove = False
        Me.GvColTargetPerc.Visible = True
        Me.GvColTargetPerc.VisibleIndex = 10
        Me.GvColTargetPerc.Width = 78
        '
        'GvColBroker1
        '
        Me.GvColBroker1.Caption = "Broker1"
        Me.GvColBroker1.ColumnEdit = Me.TxtBrokerAmt
        Me.GvColBroker1.DisplayFormat.FormatString = "{0:n}"
        Me.GvColBroker1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColBroker1.FieldName = "Broker1"
        Me.GvColBroker1.MinWidth = 100
        Me.GvColBroker1.Name = "GvColBroker1"
        Me.GvColBroker1.OptionsColumn.AllowMove = False
        Me.GvColBroker1.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Broker1", "{0:n}")})
        Me.GvColBroker1.Width = 100
        '
        'TxtBrokerAmt
        '
        Me.TxtBrokerAmt.AutoHeight = False
        Me.TxtBrokerAmt.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtBrokerAmt.Name = "TxtBrokerAmt"
        Me.TxtBrokerAmt.NullText = "0"
        '
        'GvColBroker2
        '
        Me.GvColBroker2.Caption = "Broker2"
        Me.GvColBroker2.ColumnEdit = Me.TxtBrokerAmt
        Me.GvColBroker2.DisplayFormat.FormatString = "{0:n}"
        Me.GvColBroker2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColBroker2.FieldName = "Broker2"
        Me.GvColBroker2.MinWidth = 100
        Me.GvColBroker2.Name = "GvColBroker2"
        Me.GvColBroker2.OptionsColumn.AllowMove = False
        Me.GvColBroker2.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Broker2", "{0:n}")})
        Me.GvColBroker2.Width = 100
        '
        'GvColBroker3
        '
        Me.GvColBroker3.Caption = "Broker3"
        Me.GvColBroker3.ColumnEdit = Me.TxtBrokerAmt
        Me.GvColBroker3.DisplayFormat.FormatString = "{0:n}"
        Me.GvColBroker3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColBroker3.FieldName = "Broker3"
        Me.GvColBroker3.MinWidth = 100
        Me.GvColBroker3.Name = "GvColBroker3"
        Me.GvColBroker3.OptionsColumn.AllowMove = False
        Me.GvColBroker3.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Broker3", "{0:n}")})
        Me.GvColBroker3.Width = 100
        '
        'GvColBroker4
        '
        Me.GvColBroker4.Caption = "Broker4"
        Me.GvColBroker4.ColumnEdit = Me.TxtBrokerAmt
        Me.GvColBroker4.DisplayFormat.FormatString = "{0:n}"
        Me.GvColBroker4.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColBroker4.FieldName = "Broker4"
        Me.GvColBroker4.MinWidth = 100
        Me.GvColBroker4.Name = "GvColBroker4"
        Me.GvColBroker4.OptionsColumn.AllowMove = False
        Me.GvColBroker4.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Broker4", "{0:n}")})
        Me.GvColBroker4.Width = 100
        '
        'GvColBroker5
        '
        Me.GvColBroker5.Caption = "Broker5"
        Me.GvColBroker5.ColumnEdit = Me.TxtBrokerAmt
        Me.GvColBroker5.DisplayFormat.FormatString = "{0:n}"
        Me.GvColBroker5.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColBroker5.FieldName = "Broker5"
        Me.GvColBroker5.MinWidth = 100
        Me.GvColBroker5.Name = "GvColBroker5"
        Me.GvColBroker5.OptionsColumn.AllowMove = False
        Me.GvColBroker5.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Broker5", "{0:n}")})
        Me.GvColBroker5.Width = 100
        '
        'GvColGrossProceed
        '
        Me.GvColGrossProceed.Caption = "Gross Proceed"
        Me.GvColGrossProceed.DisplayFormat.FormatString = "{0:n}"
        Me.GvColGrossProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColGrossProceed.FieldName = "GrossProceed"
        Me.GvColGrossProceed.MinWidth = 50
        Me.GvColGrossProceed.Name = "GvColGrossProceed"
        Me.GvColGrossProceed.OptionsColumn.AllowEdit = False
        Me.GvColGrossProceed.Visible = True
        Me.GvColGrossProceed.VisibleIndex = 11
        '
        'GvColRemark
        '
        Me.GvColRemark.Caption = "GvColRemark"
        Me.GvColRemark.FieldName = "Remark"
        Me.GvColRemark.MinWidth = 150
        Me.GvColRemark.Name = "GvColRemark"
        Me.GvColRemark.Visible = True
        Me.GvColRemark.VisibleIndex = 12
        Me.GvColRemark.Width = 350
        '
        'DvpSave
        '
        Me.DvpSave.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'UcRSOrderMultiFund
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridStockMain)
        Me.Controls.Add(Me.PnFooter)
        Me.Controls.Add(Me.PnHeader)
        Me.Name = "UcRSOrderMultiFund"
        Me.Size = New System.Drawing.Size(1366, 600)
        CType(Me.CmbTradingMode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkCmbMng.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        CType(Me.GrpInformation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpInformation.ResumeLayout(False)
        Me.GrpInformation.PerformLayout()
        CType(XyDiagram1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LineSeriesView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LineSeriesView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtLastPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtSettleDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtTradeDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpOrder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpOrder.ResumeLayout(False)
        Me.GrpOrder.PerformLayout()
        CType(Me.TxtPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbBuySell.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbSec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbExchange.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnFooter.ResumeLayout(False)
        CType(Me.PnDailyPurchaseThreshold, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnDailyPurchaseThreshold.ResumeLayout(False)
        Me.PnDailyPurchaseThreshold.PerformLayout()
        CType(Me.GridStockMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtBrokerAmt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DvpSave, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
