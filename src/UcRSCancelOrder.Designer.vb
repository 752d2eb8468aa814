<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRSCancelOrder
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim XyDiagram6 As DevExpress.XtraCharts.XYDiagram = New DevExpress.XtraCharts.XYDiagram()
        Dim Series6 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim LineSeriesView7 As DevExpress.XtraCharts.LineSeriesView = New DevExpress.XtraCharts.LineSeriesView()
        Dim LineSeriesView8 As DevExpress.XtraCharts.LineSeriesView = New DevExpress.XtraCharts.LineSeriesView()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRSCancelOrder))
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.GrpOrderRelatedInformation = New DevExpress.XtraEditors.GroupControl()
        Me.LblSecurityName = New DevExpress.XtraEditors.LabelControl()
        Me.LblSettlementDate = New DevExpress.XtraEditors.LabelControl()
        Me.ChartPrice = New DevExpress.XtraCharts.ChartControl()
        Me.DtSettleDate = New DevExpress.XtraEditors.DateEdit()
        Me.DtTradeDate = New DevExpress.XtraEditors.DateEdit()
        Me.CmbTranType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LblTradeDate = New DevExpress.XtraEditors.LabelControl()
        Me.LblTransactionType = New DevExpress.XtraEditors.LabelControl()
        Me.BtnMoreDetails = New DevExpress.XtraEditors.SimpleButton()
        Me.LblCurrency = New DevExpress.XtraEditors.LabelControl()
        Me.TxtCurrency = New DevExpress.XtraEditors.TextEdit()
        Me.GrpOrderPanel = New DevExpress.XtraEditors.GroupControl()
        Me.BtnListOrder = New DevExpress.XtraEditors.SimpleButton()
        Me.CmbStock = New DevExpress.XtraEditors.LookUpEdit()
        Me.LblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.TxtCP = New DevExpress.XtraEditors.TextEdit()
        Me.LblCP = New DevExpress.XtraEditors.LabelControl()
        Me.TxtCPName = New DevExpress.XtraEditors.TextEdit()
        Me.TxtOrderPrice = New DevExpress.XtraEditors.TextEdit()
        Me.LblOrderPrice = New DevExpress.XtraEditors.LabelControl()
        Me.TxtTotalOrder = New DevExpress.XtraEditors.TextEdit()
        Me.LblDealer = New DevExpress.XtraEditors.LabelControl()
        Me.LblTotalOrder = New DevExpress.XtraEditors.LabelControl()
        Me.TxtDealerName = New DevExpress.XtraEditors.TextEdit()
        Me.GridCancelOrder = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvColManager = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColOrderGrpID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColOrderQty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColOrderPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColAlloQty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColAlloPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColExRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BtnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.PnFooter = New DevExpress.XtraEditors.PanelControl()
        Me.PnRemark = New DevExpress.XtraEditors.PanelControl()
        Me.LblRemark = New DevExpress.XtraEditors.LabelControl()
        Me.MemoRemark = New DevExpress.XtraEditors.MemoEdit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.GrpOrderRelatedInformation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpOrderRelatedInformation.SuspendLayout()
        CType(Me.ChartPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(XyDiagram6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LineSeriesView7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LineSeriesView8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtSettleDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtTradeDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbTranType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpOrderPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpOrderPanel.SuspendLayout()
        CType(Me.CmbStock.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCPName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtOrderPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTotalOrder.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDealerName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridCancelOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnFooter.SuspendLayout()
        CType(Me.PnRemark, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnRemark.SuspendLayout()
        CType(Me.MemoRemark.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.GrpOrderRelatedInformation)
        Me.PnHeader.Controls.Add(Me.GrpOrderPanel)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Margin = New System.Windows.Forms.Padding(4)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(2049, 305)
        Me.PnHeader.TabIndex = 9
        '
        'GrpOrderRelatedInformation
        '
        Me.GrpOrderRelatedInformation.Controls.Add(Me.LblSecurityName)
        Me.GrpOrderRelatedInformation.Controls.Add(Me.LblSettlementDate)
        Me.GrpOrderRelatedInformation.Controls.Add(Me.ChartPrice)
        Me.GrpOrderRelatedInformation.Controls.Add(Me.DtSettleDate)
        Me.GrpOrderRelatedInformation.Controls.Add(Me.DtTradeDate)
        Me.GrpOrderRelatedInformation.Controls.Add(Me.CmbTranType)
        Me.GrpOrderRelatedInformation.Controls.Add(Me.LblTradeDate)
        Me.GrpOrderRelatedInformation.Controls.Add(Me.LblTransactionType)
        Me.GrpOrderRelatedInformation.Controls.Add(Me.BtnMoreDetails)
        Me.GrpOrderRelatedInformation.Controls.Add(Me.LblCurrency)
        Me.GrpOrderRelatedInformation.Controls.Add(Me.TxtCurrency)
        Me.GrpOrderRelatedInformation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpOrderRelatedInformation.Location = New System.Drawing.Point(635, 2)
        Me.GrpOrderRelatedInformation.Margin = New System.Windows.Forms.Padding(4)
        Me.GrpOrderRelatedInformation.Name = "GrpOrderRelatedInformation"
        Me.GrpOrderRelatedInformation.Size = New System.Drawing.Size(1412, 301)
        Me.GrpOrderRelatedInformation.TabIndex = 2
        Me.GrpOrderRelatedInformation.Text = "GrpOrderRelatedInformation"
        '
        'LblSecurityName
        '
        Me.LblSecurityName.Appearance.Options.UseTextOptions = True
        Me.LblSecurityName.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblSecurityName.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblSecurityName.Location = New System.Drawing.Point(36, 225)
        Me.LblSecurityName.Margin = New System.Windows.Forms.Padding(4)
        Me.LblSecurityName.Name = "LblSecurityName"
        Me.LblSecurityName.Size = New System.Drawing.Size(658, 34)
        Me.LblSecurityName.TabIndex = 149
        Me.LblSecurityName.Text = "-"
        '
        'LblSettlementDate
        '
        Me.LblSettlementDate.Location = New System.Drawing.Point(741, 234)
        Me.LblSettlementDate.Margin = New System.Windows.Forms.Padding(4)
        Me.LblSettlementDate.Name = "LblSettlementDate"
        Me.LblSettlementDate.Size = New System.Drawing.Size(128, 19)
        Me.LblSettlementDate.TabIndex = 119
        Me.LblSettlementDate.Text = "LblSettlementDate"
        '
        'ChartPrice
        '
        XyDiagram6.AxisX.VisibleInPanesSerializable = "-1"
        XyDiagram6.AxisY.AutoScaleBreaks.Enabled = True
        XyDiagram6.AxisY.VisibleInPanesSerializable = "-1"
        XyDiagram6.PaneDistance = 2
        Me.ChartPrice.Diagram = XyDiagram6
        Me.ChartPrice.Legend.Border.Visibility = DevExpress.Utils.DefaultBoolean.[True]
        Me.ChartPrice.Legend.MarkerMode = DevExpress.XtraCharts.LegendMarkerMode.CheckBox
        Me.ChartPrice.Legend.Name = "Default Legend"
        Me.ChartPrice.Legend.TextVisible = False
        Me.ChartPrice.Legend.Visibility = DevExpress.Utils.DefaultBoolean.[False]
        Me.ChartPrice.Location = New System.Drawing.Point(36, 64)
        Me.ChartPrice.Margin = New System.Windows.Forms.Padding(4)
        Me.ChartPrice.Name = "ChartPrice"
        Series6.ArgumentDataMember = "PriceDate"
        Series6.LabelsVisibility = DevExpress.Utils.DefaultBoolean.[True]
        Series6.Name = "Price"
        Series6.ValueDataMembersSerializable = "Price"
        LineSeriesView7.ColorEach = True
        LineSeriesView7.LineMarkerOptions.Kind = DevExpress.XtraCharts.MarkerKind.Diamond
        LineSeriesView7.MarkerVisibility = DevExpress.Utils.DefaultBoolean.[True]
        Series6.View = LineSeriesView7
        Me.ChartPrice.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series6}
        Me.ChartPrice.SeriesTemplate.View = LineSeriesView8
        Me.ChartPrice.Size = New System.Drawing.Size(658, 159)
        Me.ChartPrice.TabIndex = 148
        '
        'DtSettleDate
        '
        Me.DtSettleDate.EditValue = Nothing
        Me.DtSettleDate.Location = New System.Drawing.Point(914, 228)
        Me.DtSettleDate.Margin = New System.Windows.Forms.Padding(4)
        Me.DtSettleDate.Name = "DtSettleDate"
        Me.DtSettleDate.Properties.AllowFocused = False
        Me.DtSettleDate.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.DtSettleDate.Properties.Appearance.Options.UseBackColor = True
        Me.DtSettleDate.Properties.Appearance.Options.UseTextOptions = True
        Me.DtSettleDate.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.DtSettleDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtSettleDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DtSettleDate.Properties.ReadOnly = True
        Me.DtSettleDate.Size = New System.Drawing.Size(188, 28)
        Me.DtSettleDate.TabIndex = 10
        '
        'DtTradeDate
        '
        Me.DtTradeDate.EditValue = Nothing
        Me.DtTradeDate.Location = New System.Drawing.Point(914, 193)
        Me.DtTradeDate.Margin = New System.Windows.Forms.Padding(4)
        Me.DtTradeDate.Name = "DtTradeDate"
        Me.DtTradeDate.Properties.AllowFocused = False
        Me.DtTradeDate.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.DtTradeDate.Properties.Appearance.Options.UseBackColor = True
        Me.DtTradeDate.Properties.Appearance.Options.UseTextOptions = True
        Me.DtTradeDate.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.DtTradeDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtTradeDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DtTradeDate.Properties.ReadOnly = True
        Me.DtTradeDate.Size = New System.Drawing.Size(188, 28)
        Me.DtTradeDate.TabIndex = 9
        '
        'CmbTranType
        '
        Me.CmbTranType.Location = New System.Drawing.Point(914, 123)
        Me.CmbTranType.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbTranType.Name = "CmbTranType"
        Me.CmbTranType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbTranType.Properties.Items.AddRange(New Object() {"BUY", "SELL"})
        Me.CmbTranType.Properties.ReadOnly = True
        Me.CmbTranType.Size = New System.Drawing.Size(150, 28)
        Me.CmbTranType.TabIndex = 7
        '
        'LblTradeDate
        '
        Me.LblTradeDate.Location = New System.Drawing.Point(741, 197)
        Me.LblTradeDate.Margin = New System.Windows.Forms.Padding(4)
        Me.LblTradeDate.Name = "LblTradeDate"
        Me.LblTradeDate.Size = New System.Drawing.Size(94, 19)
        Me.LblTradeDate.TabIndex = 118
        Me.LblTradeDate.Text = "LblTradeDate"
        '
        'LblTransactionType
        '
        Me.LblTransactionType.Location = New System.Drawing.Point(741, 127)
        Me.LblTransactionType.Margin = New System.Windows.Forms.Padding(4)
        Me.LblTransactionType.Name = "LblTransactionType"
        Me.LblTransactionType.Size = New System.Drawing.Size(138, 19)
        Me.LblTransactionType.TabIndex = 143
        Me.LblTransactionType.Text = "LblTransactionType"
        '
        'BtnMoreDetails
        '
        Me.BtnMoreDetails.Enabled = False
        Me.BtnMoreDetails.ImageOptions.Image = CType(resources.GetObject("BtnMoreDetails.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnMoreDetails.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnMoreDetails.Location = New System.Drawing.Point(1134, 174)
        Me.BtnMoreDetails.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnMoreDetails.Name = "BtnMoreDetails"
        Me.BtnMoreDetails.Size = New System.Drawing.Size(150, 88)
        Me.BtnMoreDetails.TabIndex = 11
        Me.BtnMoreDetails.Text = "BtnMoreDetails"
        '
        'LblCurrency
        '
        Me.LblCurrency.Location = New System.Drawing.Point(741, 162)
        Me.LblCurrency.Margin = New System.Windows.Forms.Padding(4)
        Me.LblCurrency.Name = "LblCurrency"
        Me.LblCurrency.Size = New System.Drawing.Size(84, 19)
        Me.LblCurrency.TabIndex = 110
        Me.LblCurrency.Text = "LblCurrency"
        '
        'TxtCurrency
        '
        Me.TxtCurrency.Location = New System.Drawing.Point(914, 158)
        Me.TxtCurrency.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCurrency.Name = "TxtCurrency"
        Me.TxtCurrency.Properties.AllowFocused = False
        Me.TxtCurrency.Properties.ReadOnly = True
        Me.TxtCurrency.Size = New System.Drawing.Size(150, 28)
        Me.TxtCurrency.TabIndex = 8
        '
        'GrpOrderPanel
        '
        Me.GrpOrderPanel.Controls.Add(Me.BtnListOrder)
        Me.GrpOrderPanel.Controls.Add(Me.CmbStock)
        Me.GrpOrderPanel.Controls.Add(Me.LblStockCode)
        Me.GrpOrderPanel.Controls.Add(Me.TxtCP)
        Me.GrpOrderPanel.Controls.Add(Me.LblCP)
        Me.GrpOrderPanel.Controls.Add(Me.TxtCPName)
        Me.GrpOrderPanel.Controls.Add(Me.TxtOrderPrice)
        Me.GrpOrderPanel.Controls.Add(Me.LblOrderPrice)
        Me.GrpOrderPanel.Controls.Add(Me.TxtTotalOrder)
        Me.GrpOrderPanel.Controls.Add(Me.LblDealer)
        Me.GrpOrderPanel.Controls.Add(Me.LblTotalOrder)
        Me.GrpOrderPanel.Controls.Add(Me.TxtDealerName)
        Me.GrpOrderPanel.Dock = System.Windows.Forms.DockStyle.Left
        Me.GrpOrderPanel.Location = New System.Drawing.Point(2, 2)
        Me.GrpOrderPanel.Margin = New System.Windows.Forms.Padding(4)
        Me.GrpOrderPanel.Name = "GrpOrderPanel"
        Me.GrpOrderPanel.Size = New System.Drawing.Size(633, 301)
        Me.GrpOrderPanel.TabIndex = 0
        Me.GrpOrderPanel.Text = "GrpOrderPanel"
        '
        'BtnListOrder
        '
        Me.BtnListOrder.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnListOrder.ImageOptions.Image = CType(resources.GetObject("BtnListOrder.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnListOrder.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.RightCenter
        Me.BtnListOrder.Location = New System.Drawing.Point(442, 60)
        Me.BtnListOrder.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnListOrder.Name = "BtnListOrder"
        Me.BtnListOrder.Size = New System.Drawing.Size(45, 29)
        Me.BtnListOrder.TabIndex = 1
        '
        'CmbStock
        '
        Me.CmbStock.EditValue = " "
        Me.CmbStock.Location = New System.Drawing.Point(208, 60)
        Me.CmbStock.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbStock.Name = "CmbStock"
        Me.CmbStock.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbStock.Properties.Appearance.Options.UseBackColor = True
        Me.CmbStock.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbStock.Properties.NullText = ""
        Me.CmbStock.Properties.PopupFormMinSize = New System.Drawing.Size(450, 0)
        Me.CmbStock.Size = New System.Drawing.Size(225, 28)
        Me.CmbStock.TabIndex = 0
        '
        'LblStockCode
        '
        Me.LblStockCode.Location = New System.Drawing.Point(45, 64)
        Me.LblStockCode.Margin = New System.Windows.Forms.Padding(4)
        Me.LblStockCode.Name = "LblStockCode"
        Me.LblStockCode.Size = New System.Drawing.Size(95, 19)
        Me.LblStockCode.TabIndex = 6
        Me.LblStockCode.Text = "LblStockCode"
        '
        'TxtCP
        '
        Me.TxtCP.Location = New System.Drawing.Point(208, 165)
        Me.TxtCP.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCP.Name = "TxtCP"
        Me.TxtCP.Properties.AllowFocused = False
        Me.TxtCP.Properties.ReadOnly = True
        Me.TxtCP.Size = New System.Drawing.Size(225, 28)
        Me.TxtCP.TabIndex = 4
        '
        'LblCP
        '
        Me.LblCP.Location = New System.Drawing.Point(45, 170)
        Me.LblCP.Margin = New System.Windows.Forms.Padding(4)
        Me.LblCP.Name = "LblCP"
        Me.LblCP.Size = New System.Drawing.Size(40, 19)
        Me.LblCP.TabIndex = 77
        Me.LblCP.Text = "LblCP"
        '
        'TxtCPName
        '
        Me.TxtCPName.Location = New System.Drawing.Point(208, 200)
        Me.TxtCPName.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCPName.Name = "TxtCPName"
        Me.TxtCPName.Properties.AllowFocused = False
        Me.TxtCPName.Properties.ReadOnly = True
        Me.TxtCPName.Size = New System.Drawing.Size(375, 28)
        Me.TxtCPName.TabIndex = 5
        '
        'TxtOrderPrice
        '
        Me.TxtOrderPrice.Location = New System.Drawing.Point(208, 95)
        Me.TxtOrderPrice.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtOrderPrice.Name = "TxtOrderPrice"
        Me.TxtOrderPrice.Properties.AllowFocused = False
        Me.TxtOrderPrice.Properties.Mask.EditMask = "n4"
        Me.TxtOrderPrice.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtOrderPrice.Properties.ReadOnly = True
        Me.TxtOrderPrice.Size = New System.Drawing.Size(225, 28)
        Me.TxtOrderPrice.TabIndex = 2
        '
        'LblOrderPrice
        '
        Me.LblOrderPrice.Location = New System.Drawing.Point(45, 99)
        Me.LblOrderPrice.Margin = New System.Windows.Forms.Padding(4)
        Me.LblOrderPrice.Name = "LblOrderPrice"
        Me.LblOrderPrice.Size = New System.Drawing.Size(96, 19)
        Me.LblOrderPrice.TabIndex = 83
        Me.LblOrderPrice.Text = "LblOrderPrice"
        '
        'TxtTotalOrder
        '
        Me.TxtTotalOrder.EditValue = ""
        Me.TxtTotalOrder.Location = New System.Drawing.Point(208, 130)
        Me.TxtTotalOrder.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtTotalOrder.Name = "TxtTotalOrder"
        Me.TxtTotalOrder.Properties.AllowFocused = False
        Me.TxtTotalOrder.Properties.DisplayFormat.FormatString = "n0"
        Me.TxtTotalOrder.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TxtTotalOrder.Properties.EditFormat.FormatString = "n0"
        Me.TxtTotalOrder.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TxtTotalOrder.Properties.Mask.EditMask = "n0"
        Me.TxtTotalOrder.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtTotalOrder.Properties.ReadOnly = True
        Me.TxtTotalOrder.Size = New System.Drawing.Size(225, 28)
        Me.TxtTotalOrder.TabIndex = 3
        '
        'LblDealer
        '
        Me.LblDealer.Location = New System.Drawing.Point(45, 240)
        Me.LblDealer.Margin = New System.Windows.Forms.Padding(4)
        Me.LblDealer.Name = "LblDealer"
        Me.LblDealer.Size = New System.Drawing.Size(66, 19)
        Me.LblDealer.TabIndex = 112
        Me.LblDealer.Text = "LblDealer"
        '
        'LblTotalOrder
        '
        Me.LblTotalOrder.Location = New System.Drawing.Point(45, 134)
        Me.LblTotalOrder.Margin = New System.Windows.Forms.Padding(4)
        Me.LblTotalOrder.Name = "LblTotalOrder"
        Me.LblTotalOrder.Size = New System.Drawing.Size(98, 19)
        Me.LblTotalOrder.TabIndex = 82
        Me.LblTotalOrder.Text = "LblTotalOrder"
        '
        'TxtDealerName
        '
        Me.TxtDealerName.Location = New System.Drawing.Point(208, 235)
        Me.TxtDealerName.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtDealerName.Name = "TxtDealerName"
        Me.TxtDealerName.Properties.AllowFocused = False
        Me.TxtDealerName.Properties.ReadOnly = True
        Me.TxtDealerName.Size = New System.Drawing.Size(225, 28)
        Me.TxtDealerName.TabIndex = 6
        '
        'GridCancelOrder
        '
        Me.GridCancelOrder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridCancelOrder.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4)
        Me.GridCancelOrder.Location = New System.Drawing.Point(0, 305)
        Me.GridCancelOrder.MainView = Me.GridView
        Me.GridCancelOrder.Margin = New System.Windows.Forms.Padding(4)
        Me.GridCancelOrder.Name = "GridCancelOrder"
        Me.GridCancelOrder.Size = New System.Drawing.Size(2049, 484)
        Me.GridCancelOrder.TabIndex = 12
        Me.GridCancelOrder.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvColManager, Me.GvColOrderGrpID, Me.GvColFundCode, Me.GvColStockCode, Me.GvColOrderQty, Me.GvColOrderPrice, Me.GvColAlloQty, Me.GvColAlloPrice, Me.GvColStatus, Me.GvColExRate})
        Me.GridView.DetailHeight = 512
        Me.GridView.FixedLineWidth = 3
        Me.GridView.GridControl = Me.GridCancelOrder
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsCustomization.AllowFilter = False
        Me.GridView.OptionsCustomization.AllowGroup = False
        Me.GridView.OptionsCustomization.AllowSort = False
        Me.GridView.OptionsView.ShowFooter = True
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'GvColManager
        '
        Me.GvColManager.Caption = "GvColManager"
        Me.GvColManager.FieldName = "qManagerCode"
        Me.GvColManager.MinWidth = 30
        Me.GvColManager.Name = "GvColManager"
        Me.GvColManager.OptionsColumn.AllowEdit = False
        Me.GvColManager.Visible = True
        Me.GvColManager.VisibleIndex = 0
        Me.GvColManager.Width = 112
        '
        'GvColOrderGrpID
        '
        Me.GvColOrderGrpID.Caption = "GvColOrderGrpID"
        Me.GvColOrderGrpID.FieldName = "OrderGrpID"
        Me.GvColOrderGrpID.MinWidth = 30
        Me.GvColOrderGrpID.Name = "GvColOrderGrpID"
        Me.GvColOrderGrpID.OptionsColumn.AllowEdit = False
        Me.GvColOrderGrpID.Visible = True
        Me.GvColOrderGrpID.VisibleIndex = 1
        Me.GvColOrderGrpID.Width = 112
        '
        'GvColFundCode
        '
        Me.GvColFundCode.Caption = "GvColFundCode"
        Me.GvColFundCode.FieldName = "qFundCode"
        Me.GvColFundCode.MinWidth = 30
        Me.GvColFundCode.Name = "GvColFundCode"
        Me.GvColFundCode.OptionsColumn.AllowEdit = False
        Me.GvColFundCode.Visible = True
        Me.GvColFundCode.VisibleIndex = 2
        Me.GvColFundCode.Width = 112
        '
        'GvColStockCode
        '
        Me.GvColStockCode.Caption = "GvColStockCode"
        Me.GvColStockCode.FieldName = "qStockCode"
        Me.GvColStockCode.MinWidth = 30
        Me.GvColStockCode.Name = "GvColStockCode"
        Me.GvColStockCode.OptionsColumn.AllowEdit = False
        Me.GvColStockCode.Visible = True
        Me.GvColStockCode.VisibleIndex = 3
        Me.GvColStockCode.Width = 112
        '
        'GvColOrderQty
        '
        Me.GvColOrderQty.Caption = "GvColOrderQty"
        Me.GvColOrderQty.DisplayFormat.FormatString = "{0:n}"
        Me.GvColOrderQty.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColOrderQty.FieldName = "OrderQty"
        Me.GvColOrderQty.MinWidth = 150
        Me.GvColOrderQty.Name = "GvColOrderQty"
        Me.GvColOrderQty.OptionsColumn.AllowEdit = False
        Me.GvColOrderQty.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "OrderQty", "{0:n}")})
        Me.GvColOrderQty.Visible = True
        Me.GvColOrderQty.VisibleIndex = 4
        Me.GvColOrderQty.Width = 150
        '
        'GvColOrderPrice
        '
        Me.GvColOrderPrice.Caption = "GvColOrderPrice"
        Me.GvColOrderPrice.FieldName = "OrderPrice"
        Me.GvColOrderPrice.MinWidth = 112
        Me.GvColOrderPrice.Name = "GvColOrderPrice"
        Me.GvColOrderPrice.OptionsColumn.AllowEdit = False
        Me.GvColOrderPrice.Visible = True
        Me.GvColOrderPrice.VisibleIndex = 5
        Me.GvColOrderPrice.Width = 112
        '
        'GvColAlloQty
        '
        Me.GvColAlloQty.Caption = "GvColAlloQty"
        Me.GvColAlloQty.DisplayFormat.FormatString = "{0:n}"
        Me.GvColAlloQty.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColAlloQty.FieldName = "AlloQty"
        Me.GvColAlloQty.MinWidth = 150
        Me.GvColAlloQty.Name = "GvColAlloQty"
        Me.GvColAlloQty.OptionsColumn.AllowEdit = False
        Me.GvColAlloQty.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "AlloQty", "{0:n}")})
        Me.GvColAlloQty.Visible = True
        Me.GvColAlloQty.VisibleIndex = 6
        Me.GvColAlloQty.Width = 150
        '
        'GvColAlloPrice
        '
        Me.GvColAlloPrice.Caption = "GvColAlloPrice"
        Me.GvColAlloPrice.FieldName = "AlloPrice"
        Me.GvColAlloPrice.MinWidth = 112
        Me.GvColAlloPrice.Name = "GvColAlloPrice"
        Me.GvColAlloPrice.OptionsColumn.AllowEdit = False
        Me.GvColAlloPrice.Visible = True
        Me.GvColAlloPrice.VisibleIndex = 7
        Me.GvColAlloPrice.Width = 112
        '
        'GvColStatus
        '
        Me.GvColStatus.Caption = "GvColStatus"
        Me.GvColStatus.FieldName = "Status"
        Me.GvColStatus.ImageOptions.Alignment = System.Drawing.StringAlignment.Far
        Me.GvColStatus.MinWidth = 30
        Me.GvColStatus.Name = "GvColStatus"
        Me.GvColStatus.OptionsColumn.AllowEdit = False
        Me.GvColStatus.Visible = True
        Me.GvColStatus.VisibleIndex = 9
        Me.GvColStatus.Width = 112
        '
        'GvColExRate
        '
        Me.GvColExRate.Caption = "GvColExRate"
        Me.GvColExRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColExRate.FieldName = "ExchgRateSF"
        Me.GvColExRate.MinWidth = 150
        Me.GvColExRate.Name = "GvColExRate"
        Me.GvColExRate.Visible = True
        Me.GvColExRate.VisibleIndex = 8
        Me.GvColExRate.Width = 150
        '
        'BtnCancel
        '
        Me.BtnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnCancel.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnCancel.ImageOptions.Image = CType(resources.GetObject("BtnCancel.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnCancel.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnCancel.Location = New System.Drawing.Point(1897, 2)
        Me.BtnCancel.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(150, 84)
        Me.BtnCancel.TabIndex = 14
        Me.BtnCancel.Text = "btnCancel"
        '
        'PnFooter
        '
        Me.PnFooter.Controls.Add(Me.PnRemark)
        Me.PnFooter.Controls.Add(Me.BtnCancel)
        Me.PnFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnFooter.Location = New System.Drawing.Point(0, 789)
        Me.PnFooter.Margin = New System.Windows.Forms.Padding(4)
        Me.PnFooter.Name = "PnFooter"
        Me.PnFooter.Size = New System.Drawing.Size(2049, 88)
        Me.PnFooter.TabIndex = 12
        '
        'PnRemark
        '
        Me.PnRemark.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PnRemark.Controls.Add(Me.LblRemark)
        Me.PnRemark.Controls.Add(Me.MemoRemark)
        Me.PnRemark.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnRemark.Location = New System.Drawing.Point(1097, 2)
        Me.PnRemark.Name = "PnRemark"
        Me.PnRemark.Size = New System.Drawing.Size(800, 84)
        Me.PnRemark.TabIndex = 15
        '
        'LblRemark
        '
        Me.LblRemark.Location = New System.Drawing.Point(17, 6)
        Me.LblRemark.Margin = New System.Windows.Forms.Padding(4)
        Me.LblRemark.Name = "LblRemark"
        Me.LblRemark.Size = New System.Drawing.Size(76, 19)
        Me.LblRemark.TabIndex = 84
        Me.LblRemark.Text = "LblRemark"
        '
        'MemoRemark
        '
        Me.MemoRemark.Dock = System.Windows.Forms.DockStyle.Right
        Me.MemoRemark.Location = New System.Drawing.Point(100, 0)
        Me.MemoRemark.Name = "MemoRemark"
        Me.MemoRemark.Size = New System.Drawing.Size(700, 84)
        Me.MemoRemark.TabIndex = 13
        '
        'UcRSCancelOrder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridCancelOrder)
        Me.Controls.Add(Me.PnFooter)
        Me.Controls.Add(Me.PnHeader)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "UcRSCancelOrder"
        Me.Size = New System.Drawing.Size(2049, 877)
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        CType(Me.GrpOrderRelatedInformation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpOrderRelatedInformation.ResumeLayout(False)
        Me.GrpOrderRelatedInformation.PerformLayout()
        CType(XyDiagram6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LineSeriesView7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LineSeriesView8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtSettleDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtTradeDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbTranType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpOrderPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpOrderPanel.ResumeLayout(False)
        Me.GrpOrderPanel.PerformLayout()
        CType(Me.CmbStock.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCPName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtOrderPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTotalOrder.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDealerName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridCancelOrder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnFooter.ResumeLayout(False)
        CType(Me.PnRemark, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnRemark.ResumeLayout(False)
        Me.PnRemark.PerformLayout()
        CType(Me.MemoRemark.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GrpOrderPanel As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BtnListOrder As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmbStock As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LblStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridCancelOrder As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BtnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GvColManager As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColOrderGrpID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColOrderQty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColOrderPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColAlloQty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColAlloPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PnFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GvColExRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GrpOrderRelatedInformation As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LblDealer As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblCurrency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtCPName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtCurrency As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtDealerName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblOrderPrice As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtOrderPrice As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblTotalOrder As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtTotalOrder As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtCP As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblCP As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DtTradeDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblTradeDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DtSettleDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblSettlementDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbTranType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LblTransactionType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnMoreDetails As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblSecurityName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ChartPrice As DevExpress.XtraCharts.ChartControl
    Friend WithEvents PnRemark As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblRemark As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MemoRemark As DevExpress.XtraEditors.MemoEdit

End Class
