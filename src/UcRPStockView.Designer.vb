<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRPStockView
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRPStockView))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim XyDiagram1 As DevExpress.XtraCharts.XYDiagram = New DevExpress.XtraCharts.XYDiagram()
        Dim Series1 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim LineSeriesView1 As DevExpress.XtraCharts.LineSeriesView = New DevExpress.XtraCharts.LineSeriesView()
        Dim LineSeriesView2 As DevExpress.XtraCharts.LineSeriesView = New DevExpress.XtraCharts.LineSeriesView()
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule3 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue3 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.GvColTTrade = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColUnGnLP = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColUnGnL = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GrpStock = New DevExpress.XtraEditors.GroupControl()
        Me.TxtStockName = New DevExpress.XtraEditors.LabelControl()
        Me.BtnExcel = New DevExpress.XtraEditors.SimpleButton()
        Me.LblStockName = New DevExpress.XtraEditors.LabelControl()
        Me.LblMV = New DevExpress.XtraEditors.LabelControl()
        Me.LblTotalMV = New DevExpress.XtraEditors.LabelControl()
        Me.LblUnits = New DevExpress.XtraEditors.LabelControl()
        Me.LblTotalUnits = New DevExpress.XtraEditors.LabelControl()
        Me.LblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.CmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.ChartPrice = New DevExpress.XtraCharts.ChartControl()
        Me.GrpFund = New DevExpress.XtraEditors.GroupControl()
        Me.GridFund = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvColFundName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColFundCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColFundNAV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColUnits = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColSBLUnit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColMarketPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColAvgCostSC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColAvgCost = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColMVSC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColMVFC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColCostSC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColCostFC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColMVP = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColTenor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColPVBP = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColValueYTM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColPurchaseYTM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColAccruedInterest = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PnTop = New DevExpress.XtraEditors.PanelControl()
        Me.GrpChart = New DevExpress.XtraEditors.GroupControl()
        CType(Me.GrpStock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpStock.SuspendLayout()
        CType(Me.CmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(XyDiagram1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LineSeriesView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LineSeriesView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpFund, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpFund.SuspendLayout()
        CType(Me.GridFund, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnTop.SuspendLayout()
        CType(Me.GrpChart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpChart.SuspendLayout()
        Me.SuspendLayout()
        '
        'GvColTTrade
        '
        Me.GvColTTrade.Caption = "TTrade"
        Me.GvColTTrade.FieldName = "TTrade"
        Me.GvColTTrade.Name = "GvColTTrade"
        '
        'GvColUnGnLP
        '
        Me.GvColUnGnLP.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColUnGnLP.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColUnGnLP.Caption = "GvColUnGnLP"
        Me.GvColUnGnLP.DisplayFormat.FormatString = "n"
        Me.GvColUnGnLP.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColUnGnLP.FieldName = "UnGnLP"
        Me.GvColUnGnLP.Name = "GvColUnGnLP"
        Me.GvColUnGnLP.Visible = True
        Me.GvColUnGnLP.VisibleIndex = 15
        '
        'GvColUnGnL
        '
        Me.GvColUnGnL.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColUnGnL.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColUnGnL.Caption = "GvColUnGnL"
        Me.GvColUnGnL.DisplayFormat.FormatString = "n"
        Me.GvColUnGnL.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColUnGnL.FieldName = "UnGnL"
        Me.GvColUnGnL.Name = "GvColUnGnL"
        Me.GvColUnGnL.Visible = True
        Me.GvColUnGnL.VisibleIndex = 14
        '
        'GrpStock
        '
        Me.GrpStock.Controls.Add(Me.TxtStockName)
        Me.GrpStock.Controls.Add(Me.BtnExcel)
        Me.GrpStock.Controls.Add(Me.LblStockName)
        Me.GrpStock.Controls.Add(Me.LblMV)
        Me.GrpStock.Controls.Add(Me.LblTotalMV)
        Me.GrpStock.Controls.Add(Me.LblUnits)
        Me.GrpStock.Controls.Add(Me.LblTotalUnits)
        Me.GrpStock.Controls.Add(Me.LblStockCode)
        Me.GrpStock.Controls.Add(Me.CmbStockCode)
        Me.GrpStock.Dock = System.Windows.Forms.DockStyle.Left
        Me.GrpStock.Location = New System.Drawing.Point(0, 0)
        Me.GrpStock.Name = "GrpStock"
        Me.GrpStock.Size = New System.Drawing.Size(500, 200)
        Me.GrpStock.TabIndex = 0
        Me.GrpStock.Text = "GrpStock"
        '
        'TxtStockName
        '
        Me.TxtStockName.Location = New System.Drawing.Point(132, 71)
        Me.TxtStockName.Name = "TxtStockName"
        Me.TxtStockName.Size = New System.Drawing.Size(4, 13)
        Me.TxtStockName.TabIndex = 21
        Me.TxtStockName.Text = "-"
        '
        'BtnExcel
        '
        Me.BtnExcel.ImageOptions.Image = CType(resources.GetObject("BtnExcel.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnExcel.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnExcel.Location = New System.Drawing.Point(356, 97)
        Me.BtnExcel.Name = "BtnExcel"
        Me.BtnExcel.Size = New System.Drawing.Size(100, 56)
        Me.BtnExcel.TabIndex = 1
        Me.BtnExcel.Text = "BtnExcel"
        '
        'LblStockName
        '
        Me.LblStockName.Location = New System.Drawing.Point(44, 71)
        Me.LblStockName.Name = "LblStockName"
        Me.LblStockName.Size = New System.Drawing.Size(66, 13)
        Me.LblStockName.TabIndex = 20
        Me.LblStockName.Text = "LblStockName"
        '
        'LblMV
        '
        Me.LblMV.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMV.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LblMV.Appearance.Options.UseFont = True
        Me.LblMV.Appearance.Options.UseForeColor = True
        Me.LblMV.Appearance.Options.UseTextOptions = True
        Me.LblMV.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LblMV.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LblMV.Location = New System.Drawing.Point(170, 136)
        Me.LblMV.Name = "LblMV"
        Me.LblMV.Size = New System.Drawing.Size(135, 14)
        Me.LblMV.TabIndex = 17
        Me.LblMV.Text = "0"
        '
        'LblTotalMV
        '
        Me.LblTotalMV.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotalMV.Appearance.Options.UseFont = True
        Me.LblTotalMV.Location = New System.Drawing.Point(44, 135)
        Me.LblTotalMV.Name = "LblTotalMV"
        Me.LblTotalMV.Size = New System.Drawing.Size(69, 14)
        Me.LblTotalMV.TabIndex = 16
        Me.LblTotalMV.Text = "LblTotalMV"
        '
        'LblUnits
        '
        Me.LblUnits.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUnits.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LblUnits.Appearance.Options.UseFont = True
        Me.LblUnits.Appearance.Options.UseForeColor = True
        Me.LblUnits.Appearance.Options.UseTextOptions = True
        Me.LblUnits.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LblUnits.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LblUnits.Location = New System.Drawing.Point(170, 113)
        Me.LblUnits.Name = "LblUnits"
        Me.LblUnits.Size = New System.Drawing.Size(135, 14)
        Me.LblUnits.TabIndex = 15
        Me.LblUnits.Text = "0"
        '
        'LblTotalUnits
        '
        Me.LblTotalUnits.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotalUnits.Appearance.Options.UseFont = True
        Me.LblTotalUnits.Location = New System.Drawing.Point(44, 112)
        Me.LblTotalUnits.Name = "LblTotalUnits"
        Me.LblTotalUnits.Size = New System.Drawing.Size(80, 14)
        Me.LblTotalUnits.TabIndex = 14
        Me.LblTotalUnits.Text = "LblTotalUnits"
        '
        'LblStockCode
        '
        Me.LblStockCode.Location = New System.Drawing.Point(44, 46)
        Me.LblStockCode.Name = "LblStockCode"
        Me.LblStockCode.Size = New System.Drawing.Size(64, 13)
        Me.LblStockCode.TabIndex = 8
        Me.LblStockCode.Text = "LblStockCode"
        '
        'CmbStockCode
        '
        Me.CmbStockCode.Location = New System.Drawing.Point(132, 43)
        Me.CmbStockCode.Name = "CmbStockCode"
        Me.CmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbStockCode.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem1.Text = "List All"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click To Retrive Full List Of Stock"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.CmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(EditorButtonImageOptions1, DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, SuperToolTip1)})
        Me.CmbStockCode.Properties.DropDownRows = 8
        Me.CmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbStockCode.Properties.HotTrackItems = False
        Me.CmbStockCode.Properties.NullText = ""
        Me.CmbStockCode.Properties.PopupFormMinSize = New System.Drawing.Size(300, 0)
        Me.CmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbStockCode.Size = New System.Drawing.Size(150, 20)
        Me.CmbStockCode.TabIndex = 0
        '
        'ChartPrice
        '
        Me.ChartPrice.DataBindings = Nothing
        XyDiagram1.AxisX.VisibleInPanesSerializable = "-1"
        XyDiagram1.AxisY.AutoScaleBreaks.Enabled = True
        XyDiagram1.AxisY.VisibleInPanesSerializable = "-1"
        XyDiagram1.PaneDistance = 2
        Me.ChartPrice.Diagram = XyDiagram1
        Me.ChartPrice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChartPrice.Legend.Border.Visibility = DevExpress.Utils.DefaultBoolean.True
        Me.ChartPrice.Legend.MarkerMode = DevExpress.XtraCharts.LegendMarkerMode.CheckBoxAndMarker
        Me.ChartPrice.Legend.Name = "Default Legend"
        Me.ChartPrice.Legend.TextVisible = False
        Me.ChartPrice.Legend.Visibility = DevExpress.Utils.DefaultBoolean.False
        Me.ChartPrice.Location = New System.Drawing.Point(2, 20)
        Me.ChartPrice.Name = "ChartPrice"
        Series1.ArgumentDataMember = "PriceDate"
        Series1.LabelsVisibility = DevExpress.Utils.DefaultBoolean.True
        Series1.Name = "Price"
        Series1.ValueDataMembersSerializable = "Price"
        LineSeriesView1.ColorEach = True
        LineSeriesView1.LineMarkerOptions.Kind = DevExpress.XtraCharts.MarkerKind.Diamond
        LineSeriesView1.MarkerVisibility = DevExpress.Utils.DefaultBoolean.True
        Series1.View = LineSeriesView1
        Me.ChartPrice.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series1}
        Me.ChartPrice.SeriesTemplate.View = LineSeriesView2
        Me.ChartPrice.Size = New System.Drawing.Size(776, 178)
        Me.ChartPrice.TabIndex = 22
        '
        'GrpFund
        '
        Me.GrpFund.Controls.Add(Me.GridFund)
        Me.GrpFund.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpFund.Location = New System.Drawing.Point(0, 200)
        Me.GrpFund.Name = "GrpFund"
        Me.GrpFund.Size = New System.Drawing.Size(1280, 400)
        Me.GrpFund.TabIndex = 1
        Me.GrpFund.Text = "GrpFund"
        '
        'GridFund
        '
        Me.GridFund.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridFund.Location = New System.Drawing.Point(2, 20)
        Me.GridFund.MainView = Me.GridView
        Me.GridFund.Name = "GridFund"
        Me.GridFund.Size = New System.Drawing.Size(1276, 378)
        Me.GridFund.TabIndex = 0
        Me.GridFund.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvColFundName, Me.GvColFundCode, Me.GvColFundCurrency, Me.GvColFundNAV, Me.GvColUnits, Me.GvColSBLUnit, Me.GvColMarketPrice, Me.GvColAvgCostSC, Me.GvColAvgCost, Me.GvColMVSC, Me.GvColMVFC, Me.GvColCostSC, Me.GvColCostFC, Me.GvColMVP, Me.GvColUnGnL, Me.GvColUnGnLP, Me.GvColTTrade, Me.GvColTenor, Me.GvColPVBP, Me.GvColValueYTM, Me.GvColPurchaseYTM, Me.GvColAccruedInterest})
        GridFormatRule1.ApplyToRow = True
        GridFormatRule1.Column = Me.GvColTTrade
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.PaleGreen
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.NotEqual
        FormatConditionRuleValue1.Value1 = "0"
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule2.Column = Me.GvColUnGnLP
        GridFormatRule2.Name = "Format1"
        FormatConditionRuleValue2.Appearance.ForeColor = System.Drawing.Color.Crimson
        FormatConditionRuleValue2.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue2.Value1 = "0"
        GridFormatRule2.Rule = FormatConditionRuleValue2
        GridFormatRule3.Column = Me.GvColUnGnL
        GridFormatRule3.Name = "Format2"
        FormatConditionRuleValue3.Appearance.ForeColor = System.Drawing.Color.Crimson
        FormatConditionRuleValue3.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue3.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue3.Value1 = "0"
        GridFormatRule3.Rule = FormatConditionRuleValue3
        Me.GridView.FormatRules.Add(GridFormatRule1)
        Me.GridView.FormatRules.Add(GridFormatRule2)
        Me.GridView.FormatRules.Add(GridFormatRule3)
        Me.GridView.GridControl = Me.GridFund
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsBehavior.Editable = False
        Me.GridView.OptionsCustomization.AllowGroup = False
        Me.GridView.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridView.OptionsView.ShowGroupPanel = False
        Me.GridView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GvColUnits, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'GvColFundName
        '
        Me.GvColFundName.Caption = "GvColFundName"
        Me.GvColFundName.FieldName = "FundName"
        Me.GvColFundName.Name = "GvColFundName"
        Me.GvColFundName.Visible = True
        Me.GvColFundName.VisibleIndex = 0
        '
        'GvColFundCode
        '
        Me.GvColFundCode.Caption = "GvColFundCode"
        Me.GvColFundCode.FieldName = "qFundCode"
        Me.GvColFundCode.Name = "GvColFundCode"
        Me.GvColFundCode.Visible = True
        Me.GvColFundCode.VisibleIndex = 1
        '
        'GvColFundCurrency
        '
        Me.GvColFundCurrency.AppearanceCell.Options.UseTextOptions = True
        Me.GvColFundCurrency.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvColFundCurrency.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColFundCurrency.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvColFundCurrency.Caption = "GvColFundCurrency"
        Me.GvColFundCurrency.FieldName = "FundCurrency"
        Me.GvColFundCurrency.MaxWidth = 50
        Me.GvColFundCurrency.Name = "GvColFundCurrency"
        Me.GvColFundCurrency.Visible = True
        Me.GvColFundCurrency.VisibleIndex = 2
        Me.GvColFundCurrency.Width = 50
        '
        'GvColFundNAV
        '
        Me.GvColFundNAV.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColFundNAV.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColFundNAV.Caption = "GvColFundNAV"
        Me.GvColFundNAV.DisplayFormat.FormatString = "n"
        Me.GvColFundNAV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColFundNAV.FieldName = "NAV"
        Me.GvColFundNAV.Name = "GvColFundNAV"
        Me.GvColFundNAV.Visible = True
        Me.GvColFundNAV.VisibleIndex = 3
        '
        'GvColUnits
        '
        Me.GvColUnits.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColUnits.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColUnits.Caption = "GvColUnits"
        Me.GvColUnits.DisplayFormat.FormatString = "n"
        Me.GvColUnits.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColUnits.FieldName = "UnitFaceValue"
        Me.GvColUnits.Name = "GvColUnits"
        Me.GvColUnits.Visible = True
        Me.GvColUnits.VisibleIndex = 4
        '
        'GvColSBLUnit
        '
        Me.GvColSBLUnit.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColSBLUnit.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColSBLUnit.Caption = "GvColSBLUnit"
        Me.GvColSBLUnit.DisplayFormat.FormatString = "n"
        Me.GvColSBLUnit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColSBLUnit.FieldName = "SBLUnit"
        Me.GvColSBLUnit.Name = "GvColSBLUnit"
        Me.GvColSBLUnit.Visible = True
        Me.GvColSBLUnit.VisibleIndex = 5
        '
        'GvColMarketPrice
        '
        Me.GvColMarketPrice.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColMarketPrice.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColMarketPrice.Caption = "GvColMarketPrice"
        Me.GvColMarketPrice.DisplayFormat.FormatString = "#,0.0000"
        Me.GvColMarketPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColMarketPrice.FieldName = "PriceCurr"
        Me.GvColMarketPrice.Name = "GvColMarketPrice"
        Me.GvColMarketPrice.Visible = True
        Me.GvColMarketPrice.VisibleIndex = 6
        '
        'GvColAvgCostSC
        '
        Me.GvColAvgCostSC.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColAvgCostSC.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColAvgCostSC.Caption = "GvColAvgCostSC"
        Me.GvColAvgCostSC.DisplayFormat.FormatString = "#,0.0000"
        Me.GvColAvgCostSC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColAvgCostSC.FieldName = "AveragePriceSC"
        Me.GvColAvgCostSC.Name = "GvColAvgCostSC"
        Me.GvColAvgCostSC.Visible = True
        Me.GvColAvgCostSC.VisibleIndex = 7
        '
        'GvColAvgCost
        '
        Me.GvColAvgCost.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColAvgCost.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColAvgCost.Caption = "GvColAvgCost"
        Me.GvColAvgCost.DisplayFormat.FormatString = "#,0.0000"
        Me.GvColAvgCost.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColAvgCost.FieldName = "AvgCost"
        Me.GvColAvgCost.Name = "GvColAvgCost"
        Me.GvColAvgCost.Visible = True
        Me.GvColAvgCost.VisibleIndex = 8
        '
        'GvColMVSC
        '
        Me.GvColMVSC.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColMVSC.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColMVSC.Caption = "GvColMVSC"
        Me.GvColMVSC.DisplayFormat.FormatString = "n"
        Me.GvColMVSC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColMVSC.FieldName = "MarketValueSC"
        Me.GvColMVSC.Name = "GvColMVSC"
        Me.GvColMVSC.Visible = True
        Me.GvColMVSC.VisibleIndex = 9
        '
        'GvColMVFC
        '
        Me.GvColMVFC.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColMVFC.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColMVFC.Caption = "GvColMVFC"
        Me.GvColMVFC.DisplayFormat.FormatString = "n"
        Me.GvColMVFC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColMVFC.FieldName = "MarketValueFC"
        Me.GvColMVFC.Name = "GvColMVFC"
        Me.GvColMVFC.Visible = True
        Me.GvColMVFC.VisibleIndex = 10
        '
        'GvColCostSC
        '
        Me.GvColCostSC.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColCostSC.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColCostSC.Caption = "GvColCostSC"
        Me.GvColCostSC.DisplayFormat.FormatString = "n"
        Me.GvColCostSC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColCostSC.FieldName = "CostSC"
        Me.GvColCostSC.Name = "GvColCostSC"
        Me.GvColCostSC.Visible = True
        Me.GvColCostSC.VisibleIndex = 11
        '
        'GvColCostFC
        '
        Me.GvColCostFC.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColCostFC.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColCostFC.Caption = "GvColCostFC"
        Me.GvColCostFC.DisplayFormat.FormatString = "n"
        Me.GvColCostFC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColCostFC.FieldName = "CostFC"
        Me.GvColCostFC.Name = "GvColCostFC"
        Me.GvColCostFC.Visible = True
        Me.GvColCostFC.VisibleIndex = 12
        '
        'GvColMVP
        '
        Me.GvColMVP.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColMVP.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColMVP.Caption = "GvColMVP"
        Me.GvColMVP.DisplayFormat.FormatString = "n"
        Me.GvColMVP.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColMVP.FieldName = "MVP"
        Me.GvColMVP.Name = "GvColMVP"
        Me.GvColMVP.Visible = True
        Me.GvColMVP.VisibleIndex = 13
        '
        'GvColTenor
        '
        Me.GvColTenor.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColTenor.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColTenor.Caption = "GvColTenor"
        Me.GvColTenor.DisplayFormat.FormatString = "n"
        Me.GvColTenor.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColTenor.FieldName = "Tenor"
        Me.GvColTenor.Name = "GvColTenor"
        Me.GvColTenor.Visible = True
        Me.GvColTenor.VisibleIndex = 16
        '
        'GvColPVBP
        '
        Me.GvColPVBP.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColPVBP.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColPVBP.Caption = "GvColPVBP"
        Me.GvColPVBP.DisplayFormat.FormatString = "f4"
        Me.GvColPVBP.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColPVBP.FieldName = "PVBP"
        Me.GvColPVBP.Name = "GvColPVBP"
        Me.GvColPVBP.Visible = True
        Me.GvColPVBP.VisibleIndex = 17
        '
        'GvColValueYTM
        '
        Me.GvColValueYTM.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColValueYTM.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColValueYTM.Caption = "GvColValueYTM"
        Me.GvColValueYTM.DisplayFormat.FormatString = "f4"
        Me.GvColValueYTM.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColValueYTM.FieldName = "ValueYTM"
        Me.GvColValueYTM.Name = "GvColValueYTM"
        Me.GvColValueYTM.Visible = True
        Me.GvColValueYTM.VisibleIndex = 18
        '
        'GvColPurchaseYTM
        '
        Me.GvColPurchaseYTM.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColPurchaseYTM.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColPurchaseYTM.Caption = "GvColPurchaseYTM"
        Me.GvColPurchaseYTM.DisplayFormat.FormatString = "f4"
        Me.GvColPurchaseYTM.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColPurchaseYTM.FieldName = "PurchaseYTM"
        Me.GvColPurchaseYTM.Name = "GvColPurchaseYTM"
        Me.GvColPurchaseYTM.Visible = True
        Me.GvColPurchaseYTM.VisibleIndex = 19
        '
        'GvColAccruedInterest
        '
        Me.GvColAccruedInterest.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColAccruedInterest.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColAccruedInterest.Caption = "GvColAccruedInterest"
        Me.GvColAccruedInterest.DisplayFormat.FormatString = "n"
        Me.GvColAccruedInterest.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColAccruedInterest.FieldName = "AccruedInterest"
        Me.GvColAccruedInterest.Name = "GvColAccruedInterest"
        Me.GvColAccruedInterest.Visible = True
        Me.GvColAccruedInterest.VisibleIndex = 20
        '
        'PnTop
        '
        Me.PnTop.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PnTop.Controls.Add(Me.GrpChart)
        Me.PnTop.Controls.Add(Me.GrpStock)
        Me.PnTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnTop.Location = New System.Drawing.Point(0, 0)
        Me.PnTop.Name = "PnTop"
        Me.PnTop.Size = New System.Drawing.Size(1280, 200)
        Me.PnTop.TabIndex = 2
        '
        'GrpChart
        '
        Me.GrpChart.Controls.Add(Me.ChartPrice)
        Me.GrpChart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpChart.Location = New System.Drawing.Point(500, 0)
        Me.GrpChart.Name = "GrpChart"
        Me.GrpChart.Size = New System.Drawing.Size(780, 200)
        Me.GrpChart.TabIndex = 23
        Me.GrpChart.Text = "GrpChart"
        '
        'UcRPStockView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GrpFund)
        Me.Controls.Add(Me.PnTop)
        Me.Name = "UcRPStockView"
        Me.Size = New System.Drawing.Size(1280, 600)
        CType(Me.GrpStock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpStock.ResumeLayout(False)
        Me.GrpStock.PerformLayout()
        CType(Me.CmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(XyDiagram1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LineSeriesView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LineSeriesView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpFund, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpFund.ResumeLayout(False)
        CType(Me.GridFund, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnTop.ResumeLayout(False)
        CType(Me.GrpChart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpChart.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GrpStock As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GrpFund As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridFund As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LblMV As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblTotalMV As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblUnits As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblTotalUnits As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GvColFundName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColFundNAV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColUnits As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColMVFC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColCostFC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColAvgCost As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColMVP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColUnGnL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColUnGnLP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColTTrade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BtnExcel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblStockName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GvColSBLUnit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColCostSC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColMVSC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColMarketPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColAvgCostSC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColTenor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColPVBP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColValueYTM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColPurchaseYTM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColAccruedInterest As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ChartPrice As DevExpress.XtraCharts.ChartControl
    Friend WithEvents PnTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TxtStockName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GvColFundCurrency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GrpChart As DevExpress.XtraEditors.GroupControl

End Class
