Partial Class UcRPFundView
    Inherits DevExpress.XtraEditors.XtraUserControl

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule3 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue3 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim XyDiagram1 As DevExpress.XtraCharts.XYDiagram = New DevExpress.XtraCharts.XYDiagram()
        Dim Series1 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim PointSeriesLabel1 As DevExpress.XtraCharts.PointSeriesLabel = New DevExpress.XtraCharts.PointSeriesLabel()
        Dim SplineAreaSeriesView1 As DevExpress.XtraCharts.SplineAreaSeriesView = New DevExpress.XtraCharts.SplineAreaSeriesView()
        Dim SplineAreaSeriesView2 As DevExpress.XtraCharts.SplineAreaSeriesView = New DevExpress.XtraCharts.SplineAreaSeriesView()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRPFundView))
        Me.GvColTTrade = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColUnGnLPercent = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColUnGnL = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TabPaneOther = New DevExpress.XtraBars.Navigation.TabPane()
        Me.TabPageKLSESector = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.GridKLSESector = New DevExpress.XtraGrid.GridControl()
        Me.GridViewKLSESector = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvColKLSESectorName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColKLSESectorCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColKLSEHolding = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColKLSEFundPercent = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColKLSETTrade = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColKLSEWeight = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TabPageIntSector = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.GridIntSector = New DevExpress.XtraGrid.GridControl()
        Me.GridViewIntSector = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvColIntSectorName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColIntSectorCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColIntHolding = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColIntFundPercent = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColIntTTrade = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColIntWeight = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GrpAssetClass = New DevExpress.XtraEditors.GroupControl()
        Me.GridAssetClass = New DevExpress.XtraGrid.GridControl()
        Me.GridViewAssetClass = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvColACqAssetClass = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColACAssetClass = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColACAssetHolding = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColACFundPercent = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColACTTrade = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PnMain = New DevExpress.XtraEditors.PanelControl()
        Me.GrpHoldings = New DevExpress.XtraEditors.GroupControl()
        Me.GridStock = New DevExpress.XtraGrid.GridControl()
        Me.GridViewStock = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvColStockName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColSector = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColUnits = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColFreezeUnits = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColProductType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColDerivativeType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColStockCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColAvgCostSC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColAvgCost = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColCostSC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColCost = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColMV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColRefPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColMVPercent = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColqAssetClass = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColPurchaseYTM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColValueYTM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColAccruedInterest = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColqMasterID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColPurchaseDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColMaturityDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColIntSector = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColWeight = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PnTop = New DevExpress.XtraEditors.PanelControl()
        Me.GrpChart = New DevExpress.XtraEditors.GroupControl()
        Me.ChartPrice = New DevExpress.XtraCharts.ChartControl()
        Me.GrpFundGroup = New DevExpress.XtraEditors.GroupControl()
        Me.LblFundGrpValue = New DevExpress.XtraEditors.LabelControl()
        Me.LblFundGrp = New DevExpress.XtraEditors.LabelControl()
        Me.BtnExcel = New DevExpress.XtraEditors.SimpleButton()
        Me.LblPortFolioValue = New DevExpress.XtraEditors.LabelControl()
        Me.LblIndexBenchmark = New DevExpress.XtraEditors.LabelControl()
        Me.LblPortFolioValueLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LblMV = New DevExpress.XtraEditors.LabelControl()
        Me.LblFundGrpCode = New DevExpress.XtraEditors.LabelControl()
        Me.LblTotalMVLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CmbIndexBenchmark = New FendarenControls.FendarenLookUpEdit()
        Me.CmbFundGrpCode = New FendarenControls.FendarenLookUpEdit()
        Me.NavBarRight = New DevExpress.XtraNavBar.NavBarControl()
        Me.NavBarGroupMain = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroupContainerMain = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        CType(Me.TabPaneOther, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPaneOther.SuspendLayout()
        Me.TabPageKLSESector.SuspendLayout()
        CType(Me.GridKLSESector, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewKLSESector, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageIntSector.SuspendLayout()
        CType(Me.GridIntSector, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewIntSector, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpAssetClass, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpAssetClass.SuspendLayout()
        CType(Me.GridAssetClass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewAssetClass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnMain.SuspendLayout()
        CType(Me.GrpHoldings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpHoldings.SuspendLayout()
        CType(Me.GridStock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewStock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnTop.SuspendLayout()
        CType(Me.GrpChart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpChart.SuspendLayout()
        CType(Me.ChartPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(XyDiagram1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PointSeriesLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SplineAreaSeriesView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SplineAreaSeriesView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpFundGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpFundGroup.SuspendLayout()
        CType(Me.CmbIndexBenchmark.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbFundGrpCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavBarRight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarRight.SuspendLayout()
        Me.NavBarGroupContainerMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'GvColTTrade
        '
        Me.GvColTTrade.Caption = "GvColTTrade"
        Me.GvColTTrade.FieldName = "TTrade"
        Me.GvColTTrade.Name = "GvColTTrade"
        '
        'GvColUnGnLPercent
        '
        Me.GvColUnGnLPercent.AppearanceHeader.Options.UseTextOptions = true
        Me.GvColUnGnLPercent.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColUnGnLPercent.Caption = "GvColUnGnLPercent"
        Me.GvColUnGnLPercent.DisplayFormat.FormatString = "n"
        Me.GvColUnGnLPercent.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColUnGnLPercent.FieldName = "UnGnLP"
        Me.GvColUnGnLPercent.MaxWidth = 75
        Me.GvColUnGnLPercent.Name = "GvColUnGnLPercent"
        Me.GvColUnGnLPercent.Visible = true
        Me.GvColUnGnLPercent.VisibleIndex = 13
        '
        'GvColUnGnL
        '
        Me.GvColUnGnL.AppearanceHeader.Options.UseTextOptions = true
        Me.GvColUnGnL.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColUnGnL.Caption = "GvColUnGnL"
        Me.GvColUnGnL.DisplayFormat.FormatString = "n"
        Me.GvColUnGnL.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColUnGnL.FieldName = "UnGnL"
        Me.GvColUnGnL.MaxWidth = 75
        Me.GvColUnGnL.Name = "GvColUnGnL"
        Me.GvColUnGnL.Visible = true
        Me.GvColUnGnL.VisibleIndex = 12
        Me.GvColUnGnL.Width = 70
        '
        'TabPaneOther
        '
        Me.TabPaneOther.Controls.Add(Me.TabPageKLSESector)
        Me.TabPaneOther.Controls.Add(Me.TabPageIntSector)
        Me.TabPaneOther.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPaneOther.Location = New System.Drawing.Point(0, 203)
        Me.TabPaneOther.Name = "TabPaneOther"
        Me.TabPaneOther.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.TabPageKLSESector, Me.TabPageIntSector})
        Me.TabPaneOther.RegularSize = New System.Drawing.Size(400, 355)
        Me.TabPaneOther.SelectedPage = Me.TabPageKLSESector
        Me.TabPaneOther.Size = New System.Drawing.Size(400, 355)
        Me.TabPaneOther.TabIndex = 3
        Me.TabPaneOther.Text = "TabPane1"
        '
        'TabPageKLSESector
        '
        Me.TabPageKLSESector.Caption = "KLSE Sector"
        Me.TabPageKLSESector.Controls.Add(Me.GridKLSESector)
        Me.TabPageKLSESector.Name = "TabPageKLSESector"
        Me.TabPageKLSESector.Size = New System.Drawing.Size(400, 318)
        '
        'GridKLSESector
        '
        Me.GridKLSESector.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridKLSESector.Location = New System.Drawing.Point(0, 0)
        Me.GridKLSESector.MainView = Me.GridViewKLSESector
        Me.GridKLSESector.Name = "GridKLSESector"
        Me.GridKLSESector.Size = New System.Drawing.Size(400, 318)
        Me.GridKLSESector.TabIndex = 0
        Me.GridKLSESector.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewKLSESector})
        '
        'GridViewKLSESector
        '
        Me.GridViewKLSESector.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvColKLSESectorName, Me.GvColKLSESectorCode, Me.GvColKLSEHolding, Me.GvColKLSEFundPercent, Me.GvColKLSETTrade, Me.GvColKLSEWeight})
        Me.GridViewKLSESector.GridControl = Me.GridKLSESector
        Me.GridViewKLSESector.Name = "GridViewKLSESector"
        Me.GridViewKLSESector.OptionsBehavior.Editable = false
        Me.GridViewKLSESector.OptionsCustomization.AllowGroup = false
        Me.GridViewKLSESector.OptionsEditForm.PopupEditFormWidth = 686
        Me.GridViewKLSESector.OptionsView.ShowGroupPanel = false
        Me.GridViewKLSESector.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GvColKLSEHolding, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'GvColKLSESectorName
        '
        Me.GvColKLSESectorName.Caption = "GvColKLSESectorName"
        Me.GvColKLSESectorName.FieldName = "SectorName"
        Me.GvColKLSESectorName.Name = "GvColKLSESectorName"
        Me.GvColKLSESectorName.Visible = true
        Me.GvColKLSESectorName.VisibleIndex = 0
        Me.GvColKLSESectorName.Width = 125
        '
        'GvColKLSESectorCode
        '
        Me.GvColKLSESectorCode.Caption = "-"
        Me.GvColKLSESectorCode.FieldName = "qKLSESector"
        Me.GvColKLSESectorCode.Name = "GvColKLSESectorCode"
        Me.GvColKLSESectorCode.Width = 27
        '
        'GvColKLSEHolding
        '
        Me.GvColKLSEHolding.AppearanceHeader.Options.UseTextOptions = true
        Me.GvColKLSEHolding.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColKLSEHolding.Caption = "GvColKLSEHolding"
        Me.GvColKLSEHolding.DisplayFormat.FormatString = "n"
        Me.GvColKLSEHolding.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColKLSEHolding.FieldName = "Holding"
        Me.GvColKLSEHolding.Name = "GvColKLSEHolding"
        Me.GvColKLSEHolding.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Holding", "#,#")})
        Me.GvColKLSEHolding.Visible = true
        Me.GvColKLSEHolding.VisibleIndex = 1
        Me.GvColKLSEHolding.Width = 149
        '
        'GvColKLSEFundPercent
        '
        Me.GvColKLSEFundPercent.AppearanceHeader.Options.UseTextOptions = true
        Me.GvColKLSEFundPercent.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColKLSEFundPercent.Caption = "gvColFundPercent"
        Me.GvColKLSEFundPercent.FieldName = "FundP"
        Me.GvColKLSEFundPercent.MaxWidth = 75
        Me.GvColKLSEFundPercent.Name = "GvColKLSEFundPercent"
        Me.GvColKLSEFundPercent.Visible = true
        Me.GvColKLSEFundPercent.VisibleIndex = 2
        Me.GvColKLSEFundPercent.Width = 65
        '
        'GvColKLSETTrade
        '
        Me.GvColKLSETTrade.Caption = "GvColKLSETTrade"
        Me.GvColKLSETTrade.FieldName = "TTrade"
        Me.GvColKLSETTrade.Name = "GvColKLSETTrade"
        '
        'GvColKLSEWeight
        '
        Me.GvColKLSEWeight.AppearanceHeader.Options.UseTextOptions = true
        Me.GvColKLSEWeight.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColKLSEWeight.Caption = "GvColKLSEWeight"
        Me.GvColKLSEWeight.DisplayFormat.FormatString = "f4"
        Me.GvColKLSEWeight.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColKLSEWeight.FieldName = "Weight"
        Me.GvColKLSEWeight.Name = "GvColKLSEWeight"
        '
        'TabPageIntSector
        '
        Me.TabPageIntSector.Caption = "Internal Sector"
        Me.TabPageIntSector.Controls.Add(Me.GridIntSector)
        Me.TabPageIntSector.Name = "TabPageIntSector"
        Me.TabPageIntSector.Size = New System.Drawing.Size(400, 318)
        '
        'GridIntSector
        '
        Me.GridIntSector.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridIntSector.Location = New System.Drawing.Point(0, 0)
        Me.GridIntSector.MainView = Me.GridViewIntSector
        Me.GridIntSector.Name = "GridIntSector"
        Me.GridIntSector.Size = New System.Drawing.Size(400, 318)
        Me.GridIntSector.TabIndex = 1
        Me.GridIntSector.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewIntSector})
        '
        'GridViewIntSector
        '
        Me.GridViewIntSector.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvColIntSectorName, Me.GvColIntSectorCode, Me.GvColIntHolding, Me.GvColIntFundPercent, Me.GvColIntTTrade, Me.GvColIntWeight})
        Me.GridViewIntSector.GridControl = Me.GridIntSector
        Me.GridViewIntSector.Name = "GridViewIntSector"
        Me.GridViewIntSector.OptionsBehavior.Editable = false
        Me.GridViewIntSector.OptionsCustomization.AllowGroup = false
        Me.GridViewIntSector.OptionsEditForm.PopupEditFormWidth = 686
        Me.GridViewIntSector.OptionsView.ShowGroupPanel = false
        Me.GridViewIntSector.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GvColIntHolding, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'GvColIntSectorName
        '
        Me.GvColIntSectorName.Caption = "GvColIntSectorName"
        Me.GvColIntSectorName.FieldName = "SectorName"
        Me.GvColIntSectorName.Name = "GvColIntSectorName"
        Me.GvColIntSectorName.Visible = true
        Me.GvColIntSectorName.VisibleIndex = 0
        Me.GvColIntSectorName.Width = 125
        '
        'GvColIntSectorCode
        '
        Me.GvColIntSectorCode.Caption = "-"
        Me.GvColIntSectorCode.FieldName = "qIntSector"
        Me.GvColIntSectorCode.Name = "GvColIntSectorCode"
        Me.GvColIntSectorCode.Width = 27
        '
        'GvColIntHolding
        '
        Me.GvColIntHolding.AppearanceHeader.Options.UseTextOptions = true
        Me.GvColIntHolding.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColIntHolding.Caption = "GvColIntHolding"
        Me.GvColIntHolding.DisplayFormat.FormatString = "n"
        Me.GvColIntHolding.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColIntHolding.FieldName = "Holding"
        Me.GvColIntHolding.Name = "GvColIntHolding"
        Me.GvColIntHolding.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Holding", "#,#")})
        Me.GvColIntHolding.Visible = true
        Me.GvColIntHolding.VisibleIndex = 1
        Me.GvColIntHolding.Width = 164
        '
        'GvColIntFundPercent
        '
        Me.GvColIntFundPercent.AppearanceHeader.Options.UseTextOptions = true
        Me.GvColIntFundPercent.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColIntFundPercent.Caption = "GvColIntFundPercent"
        Me.GvColIntFundPercent.FieldName = "FundP"
        Me.GvColIntFundPercent.MaxWidth = 75
        Me.GvColIntFundPercent.Name = "GvColIntFundPercent"
        Me.GvColIntFundPercent.Visible = true
        Me.GvColIntFundPercent.VisibleIndex = 2
        Me.GvColIntFundPercent.Width = 65
        '
        'GvColIntTTrade
        '
        Me.GvColIntTTrade.Caption = "GvColIntTTrade"
        Me.GvColIntTTrade.FieldName = "TTrade"
        Me.GvColIntTTrade.Name = "GvColIntTTrade"
        '
        'GvColIntWeight
        '
        Me.GvColIntWeight.AppearanceHeader.Options.UseTextOptions = true
        Me.GvColIntWeight.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColIntWeight.Caption = "GvColIntWeight"
        Me.GvColIntWeight.DisplayFormat.FormatString = "f4"
        Me.GvColIntWeight.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColIntWeight.FieldName = "Weight"
        Me.GvColIntWeight.Name = "GvColIntWeight"
        '
        'GrpAssetClass
        '
        Me.GrpAssetClass.Controls.Add(Me.GridAssetClass)
        Me.GrpAssetClass.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrpAssetClass.Location = New System.Drawing.Point(0, 0)
        Me.GrpAssetClass.Name = "GrpAssetClass"
        Me.GrpAssetClass.Size = New System.Drawing.Size(400, 203)
        Me.GrpAssetClass.TabIndex = 2
        Me.GrpAssetClass.Text = "GrpAssetClass"
        '
        'GridAssetClass
        '
        Me.GridAssetClass.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridAssetClass.Location = New System.Drawing.Point(2, 23)
        Me.GridAssetClass.MainView = Me.GridViewAssetClass
        Me.GridAssetClass.Name = "GridAssetClass"
        Me.GridAssetClass.Size = New System.Drawing.Size(396, 178)
        Me.GridAssetClass.TabIndex = 0
        Me.GridAssetClass.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewAssetClass})
        '
        'GridViewAssetClass
        '
        Me.GridViewAssetClass.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvColACqAssetClass, Me.GvColACAssetClass, Me.GvColACAssetHolding, Me.GvColACFundPercent, Me.GvColACTTrade})
        Me.GridViewAssetClass.GridControl = Me.GridAssetClass
        Me.GridViewAssetClass.Name = "GridViewAssetClass"
        Me.GridViewAssetClass.OptionsBehavior.Editable = false
        Me.GridViewAssetClass.OptionsCustomization.AllowGroup = false
        Me.GridViewAssetClass.OptionsEditForm.PopupEditFormWidth = 686
        Me.GridViewAssetClass.OptionsView.ShowGroupPanel = false
        Me.GridViewAssetClass.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GvColACAssetHolding, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'GvColACqAssetClass
        '
        Me.GvColACqAssetClass.AppearanceHeader.Options.UseTextOptions = true
        Me.GvColACqAssetClass.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColACqAssetClass.Caption = "-"
        Me.GvColACqAssetClass.FieldName = "qAssetClass"
        Me.GvColACqAssetClass.Name = "GvColACqAssetClass"
        Me.GvColACqAssetClass.Visible = true
        Me.GvColACqAssetClass.VisibleIndex = 0
        Me.GvColACqAssetClass.Width = 37
        '
        'GvColACAssetClass
        '
        Me.GvColACAssetClass.Caption = "GvColACAssetClass"
        Me.GvColACAssetClass.FieldName = "AssetClass"
        Me.GvColACAssetClass.Name = "GvColACAssetClass"
        Me.GvColACAssetClass.Visible = true
        Me.GvColACAssetClass.VisibleIndex = 1
        Me.GvColACAssetClass.Width = 117
        '
        'GvColACAssetHolding
        '
        Me.GvColACAssetHolding.AppearanceHeader.Options.UseTextOptions = true
        Me.GvColACAssetHolding.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColACAssetHolding.Caption = "GvColACAssetHolding"
        Me.GvColACAssetHolding.DisplayFormat.FormatString = "n"
        Me.GvColACAssetHolding.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColACAssetHolding.FieldName = "Holding"
        Me.GvColACAssetHolding.Name = "GvColACAssetHolding"
        Me.GvColACAssetHolding.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Holding", "#,#")})
        Me.GvColACAssetHolding.Visible = true
        Me.GvColACAssetHolding.VisibleIndex = 2
        Me.GvColACAssetHolding.Width = 151
        '
        'GvColACFundPercent
        '
        Me.GvColACFundPercent.AppearanceHeader.Options.UseTextOptions = true
        Me.GvColACFundPercent.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColACFundPercent.Caption = "GvColACFundPercent"
        Me.GvColACFundPercent.FieldName = "FundP"
        Me.GvColACFundPercent.MaxWidth = 75
        Me.GvColACFundPercent.Name = "GvColACFundPercent"
        Me.GvColACFundPercent.Visible = true
        Me.GvColACFundPercent.VisibleIndex = 3
        Me.GvColACFundPercent.Width = 65
        '
        'GvColACTTrade
        '
        Me.GvColACTTrade.Caption = "GvColACTTrade"
        Me.GvColACTTrade.FieldName = "TTrade"
        Me.GvColACTTrade.Name = "GvColACTTrade"
        '
        'PnMain
        '
        Me.PnMain.Controls.Add(Me.GrpHoldings)
        Me.PnMain.Controls.Add(Me.PnTop)
        Me.PnMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnMain.Location = New System.Drawing.Point(0, 0)
        Me.PnMain.Name = "PnMain"
        Me.PnMain.Size = New System.Drawing.Size(880, 600)
        Me.PnMain.TabIndex = 2
        '
        'GrpHoldings
        '
        Me.GrpHoldings.Controls.Add(Me.GridStock)
        Me.GrpHoldings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpHoldings.Location = New System.Drawing.Point(2, 227)
        Me.GrpHoldings.Name = "GrpHoldings"
        Me.GrpHoldings.Size = New System.Drawing.Size(876, 371)
        Me.GrpHoldings.TabIndex = 1
        Me.GrpHoldings.Text = "GrpHoldings"
        '
        'GridStock
        '
        Me.GridStock.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridStock.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridStock.Location = New System.Drawing.Point(2, 23)
        Me.GridStock.MainView = Me.GridViewStock
        Me.GridStock.Name = "GridStock"
        Me.GridStock.Size = New System.Drawing.Size(872, 346)
        Me.GridStock.TabIndex = 1
        Me.GridStock.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewStock})
        '
        'GridViewStock
        '
        Me.GridViewStock.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvColStockName, Me.GvColStockCode, Me.GvColSector, Me.GvColUnits, Me.GvColFreezeUnits, Me.GvColProductType, Me.GvColDerivativeType, Me.GvColStockCurrency, Me.GvColPrice, Me.GvColAvgCostSC, Me.GvColAvgCost, Me.GvColCostSC, Me.GvColCost, Me.GvColMV, Me.GvColRefPrice, Me.GvColMVPercent, Me.GvColUnGnL, Me.GvColUnGnLPercent, Me.GvColTTrade, Me.GvColqAssetClass, Me.GvColPurchaseYTM, Me.GvColValueYTM, Me.GvColAccruedInterest, Me.GvColqMasterID, Me.GvColPurchaseDate, Me.GvColMaturityDate, Me.GvColIntSector, Me.GvColWeight})
        GridFormatRule1.ApplyToRow = true
        GridFormatRule1.Column = Me.GvColTTrade
        GridFormatRule1.Description = Nothing
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.PaleGreen
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = true
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.NotEqual
        FormatConditionRuleValue1.Value1 = "0"
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule2.Column = Me.GvColUnGnLPercent
        GridFormatRule2.Description = Nothing
        GridFormatRule2.Name = "Format1"
        FormatConditionRuleValue2.Appearance.ForeColor = System.Drawing.Color.Crimson
        FormatConditionRuleValue2.Appearance.Options.UseForeColor = true
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue2.Value1 = "0"
        GridFormatRule2.Rule = FormatConditionRuleValue2
        GridFormatRule3.Column = Me.GvColUnGnL
        GridFormatRule3.Description = Nothing
        GridFormatRule3.Name = "Format2"
        FormatConditionRuleValue3.Appearance.ForeColor = System.Drawing.Color.Crimson
        FormatConditionRuleValue3.Appearance.Options.UseForeColor = true
        FormatConditionRuleValue3.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue3.Value1 = "0"
        GridFormatRule3.Rule = FormatConditionRuleValue3
        Me.GridViewStock.FormatRules.Add(GridFormatRule1)
        Me.GridViewStock.FormatRules.Add(GridFormatRule2)
        Me.GridViewStock.FormatRules.Add(GridFormatRule3)
        Me.GridViewStock.GridControl = Me.GridStock
        Me.GridViewStock.Name = "GridViewStock"
        Me.GridViewStock.OptionsBehavior.Editable = false
        Me.GridViewStock.OptionsCustomization.AllowGroup = false
        Me.GridViewStock.OptionsEditForm.PopupEditFormWidth = 686
        Me.GridViewStock.OptionsSelection.EnableAppearanceFocusedRow = false
        Me.GridViewStock.OptionsView.ShowFooter = true
        Me.GridViewStock.OptionsView.ShowGroupPanel = false
        Me.GridViewStock.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GvColStockName, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GvColStockName
        '
        Me.GvColStockName.Caption = "GvColStockName"
        Me.GvColStockName.FieldName = "StockName"
        Me.GvColStockName.Name = "GvColStockName"
        Me.GvColStockName.Visible = true
        Me.GvColStockName.VisibleIndex = 0
        Me.GvColStockName.Width = 67
        '
        'GvColStockCode
        '
        Me.GvColStockCode.Caption = "GvColStockCode"
        Me.GvColStockCode.FieldName = "qStockCode"
        Me.GvColStockCode.Name = "GvColStockCode"
        Me.GvColStockCode.Visible = true
        Me.GvColStockCode.VisibleIndex = 1
        '
        'GvColSector
        '
        Me.GvColSector.Caption = "GvColSector"
        Me.GvColSector.FieldName = "SectorName"
        Me.GvColSector.Name = "GvColSector"
        Me.GvColSector.Visible = true
        Me.GvColSector.VisibleIndex = 2
        Me.GvColSector.Width = 67
        '
        'GvColUnits
        '
        Me.GvColUnits.AppearanceHeader.Options.UseTextOptions = true
        Me.GvColUnits.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColUnits.Caption = "GvColUnits"
        Me.GvColUnits.DisplayFormat.FormatString = "n"
        Me.GvColUnits.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColUnits.FieldName = "UnitFaceValue"
        Me.GvColUnits.MaxWidth = 100
        Me.GvColUnits.Name = "GvColUnits"
        Me.GvColUnits.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "UnitFaceValue", "{0:n}")})
        Me.GvColUnits.Visible = true
        Me.GvColUnits.VisibleIndex = 3
        Me.GvColUnits.Width = 67
        '
        'GvColFreezeUnits
        '
        Me.GvColFreezeUnits.AppearanceHeader.Options.UseTextOptions = true
        Me.GvColFreezeUnits.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColFreezeUnits.Caption = "GvColFreezeUnits"
        Me.GvColFreezeUnits.DisplayFormat.FormatString = "n"
        Me.GvColFreezeUnits.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColFreezeUnits.FieldName = "FreezeUnit"
        Me.GvColFreezeUnits.MaxWidth = 100
        Me.GvColFreezeUnits.Name = "GvColFreezeUnits"
        Me.GvColFreezeUnits.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "FreezeUnit", "{0:n}")})
        '
        'GvColProductType
        '
        Me.GvColProductType.Caption = "GvColProductType"
        Me.GvColProductType.FieldName = "qProductType"
        Me.GvColProductType.Name = "GvColProductType"
        '
        'GvColDerivativeType
        '
        Me.GvColDerivativeType.AppearanceCell.Options.UseTextOptions = true
        Me.GvColDerivativeType.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvColDerivativeType.AppearanceHeader.Options.UseTextOptions = true
        Me.GvColDerivativeType.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvColDerivativeType.Caption = "GvColDerivativeType"
        Me.GvColDerivativeType.FieldName = "qDerType"
        Me.GvColDerivativeType.Name = "GvColDerivativeType"
        '
        'GvColStockCurrency
        '
        Me.GvColStockCurrency.AppearanceCell.Options.UseTextOptions = true
        Me.GvColStockCurrency.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvColStockCurrency.AppearanceHeader.Options.UseTextOptions = true
        Me.GvColStockCurrency.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvColStockCurrency.Caption = "GvColStockCurrency"
        Me.GvColStockCurrency.FieldName = "StockCurrency"
        Me.GvColStockCurrency.MaxWidth = 50
        Me.GvColStockCurrency.Name = "GvColStockCurrency"
        Me.GvColStockCurrency.Visible = true
        Me.GvColStockCurrency.VisibleIndex = 4
        Me.GvColStockCurrency.Width = 43
        '
        'GvColPrice
        '
        Me.GvColPrice.AppearanceHeader.Options.UseTextOptions = true
        Me.GvColPrice.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColPrice.Caption = "GvColPrice"
        Me.GvColPrice.DisplayFormat.FormatString = "#,0.0000"
        Me.GvColPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColPrice.FieldName = "Price"
        Me.GvColPrice.MaxWidth = 100
        Me.GvColPrice.Name = "GvColPrice"
        Me.GvColPrice.Visible = true
        Me.GvColPrice.VisibleIndex = 5
        '
        'GvColAvgCostSC
        '
        Me.GvColAvgCostSC.AppearanceHeader.Options.UseTextOptions = true
        Me.GvColAvgCostSC.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColAvgCostSC.Caption = "GvColAvgCostSC"
        Me.GvColAvgCostSC.DisplayFormat.FormatString = "#,0.0000"
        Me.GvColAvgCostSC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColAvgCostSC.FieldName = "AvgCostSC"
        Me.GvColAvgCostSC.MaxWidth = 100
        Me.GvColAvgCostSC.Name = "GvColAvgCostSC"
        Me.GvColAvgCostSC.Visible = true
        Me.GvColAvgCostSC.VisibleIndex = 6
        Me.GvColAvgCostSC.Width = 65
        '
        'GvColAvgCost
        '
        Me.GvColAvgCost.AppearanceHeader.Options.UseTextOptions = true
        Me.GvColAvgCost.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColAvgCost.Caption = "GvColAvgCost"
        Me.GvColAvgCost.DisplayFormat.FormatString = "#,0.0000"
        Me.GvColAvgCost.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColAvgCost.FieldName = "AvgCost"
        Me.GvColAvgCost.MaxWidth = 100
        Me.GvColAvgCost.Name = "GvColAvgCost"
        Me.GvColAvgCost.Visible = true
        Me.GvColAvgCost.VisibleIndex = 7
        Me.GvColAvgCost.Width = 65
        '
        'GvColCostSC
        '
        Me.GvColCostSC.AppearanceHeader.Options.UseTextOptions = true
        Me.GvColCostSC.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColCostSC.Caption = "GvColCostSC"
        Me.GvColCostSC.DisplayFormat.FormatString = "n"
        Me.GvColCostSC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColCostSC.FieldName = "CostSC"
        Me.GvColCostSC.MaxWidth = 100
        Me.GvColCostSC.Name = "GvColCostSC"
        Me.GvColCostSC.Visible = true
        Me.GvColCostSC.VisibleIndex = 8
        Me.GvColCostSC.Width = 65
        '
        'GvColCost
        '
        Me.GvColCost.AppearanceHeader.Options.UseTextOptions = true
        Me.GvColCost.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColCost.Caption = "GvColCost"
        Me.GvColCost.DisplayFormat.FormatString = "n"
        Me.GvColCost.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColCost.FieldName = "CostFC"
        Me.GvColCost.MaxWidth = 100
        Me.GvColCost.Name = "GvColCost"
        Me.GvColCost.Visible = true
        Me.GvColCost.VisibleIndex = 9
        Me.GvColCost.Width = 65
        '
        'GvColMV
        '
        Me.GvColMV.AppearanceHeader.Options.UseTextOptions = true
        Me.GvColMV.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColMV.Caption = "GvColMV"
        Me.GvColMV.DisplayFormat.FormatString = "n"
        Me.GvColMV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColMV.FieldName = "MarketValueFC"
        Me.GvColMV.MaxWidth = 100
        Me.GvColMV.Name = "GvColMV"
        Me.GvColMV.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MarketValueFC", "{0:n}")})
        Me.GvColMV.Visible = true
        Me.GvColMV.VisibleIndex = 10
        Me.GvColMV.Width = 67
        '
        'GvColRefPrice
        '
        Me.GvColRefPrice.Caption = "GvColRefPrice"
        Me.GvColRefPrice.DisplayFormat.FormatString = "f4"
        Me.GvColRefPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColRefPrice.FieldName = "RefPrice"
        Me.GvColRefPrice.Name = "GvColRefPrice"
        '
        'GvColMVPercent
        '
        Me.GvColMVPercent.AppearanceHeader.Options.UseTextOptions = true
        Me.GvColMVPercent.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColMVPercent.Caption = "GvColMVPercent"
        Me.GvColMVPercent.DisplayFormat.FormatString = "#,0.00"
        Me.GvColMVPercent.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColMVPercent.FieldName = "MVP"
        Me.GvColMVPercent.MaxWidth = 75
        Me.GvColMVPercent.Name = "GvColMVPercent"
        Me.GvColMVPercent.Visible = true
        Me.GvColMVPercent.VisibleIndex = 11
        Me.GvColMVPercent.Width = 65
        '
        'GvColqAssetClass
        '
        Me.GvColqAssetClass.AppearanceHeader.Options.UseTextOptions = true
        Me.GvColqAssetClass.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColqAssetClass.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvColqAssetClass.Caption = "GvColqAssetClass"
        Me.GvColqAssetClass.FieldName = "qAssetClass"
        Me.GvColqAssetClass.Name = "GvColqAssetClass"
        '
        'GvColPurchaseYTM
        '
        Me.GvColPurchaseYTM.AppearanceHeader.Options.UseTextOptions = true
        Me.GvColPurchaseYTM.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColPurchaseYTM.Caption = "GvColPurchaseYTM"
        Me.GvColPurchaseYTM.DisplayFormat.FormatString = "f4"
        Me.GvColPurchaseYTM.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColPurchaseYTM.FieldName = "PurchaseYTM"
        Me.GvColPurchaseYTM.MinWidth = 75
        Me.GvColPurchaseYTM.Name = "GvColPurchaseYTM"
        '
        'GvColValueYTM
        '
        Me.GvColValueYTM.AppearanceHeader.Options.UseTextOptions = true
        Me.GvColValueYTM.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColValueYTM.Caption = "GvColValueYTM"
        Me.GvColValueYTM.DisplayFormat.FormatString = "f4"
        Me.GvColValueYTM.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColValueYTM.FieldName = "ValueYTM"
        Me.GvColValueYTM.Name = "GvColValueYTM"
        '
        'GvColAccruedInterest
        '
        Me.GvColAccruedInterest.AppearanceHeader.Options.UseTextOptions = true
        Me.GvColAccruedInterest.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColAccruedInterest.Caption = "GvColAccruedInterest"
        Me.GvColAccruedInterest.DisplayFormat.FormatString = "n"
        Me.GvColAccruedInterest.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColAccruedInterest.FieldName = "AccruedInterest"
        Me.GvColAccruedInterest.MinWidth = 75
        Me.GvColAccruedInterest.Name = "GvColAccruedInterest"
        '
        'GvColqMasterID
        '
        Me.GvColqMasterID.AppearanceCell.Options.UseTextOptions = true
        Me.GvColqMasterID.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColqMasterID.AppearanceHeader.Options.UseTextOptions = true
        Me.GvColqMasterID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColqMasterID.Caption = "GvColqMasterID"
        Me.GvColqMasterID.FieldName = "qMasterID"
        Me.GvColqMasterID.MinWidth = 75
        Me.GvColqMasterID.Name = "GvColqMasterID"
        '
        'GvColPurchaseDate
        '
        Me.GvColPurchaseDate.AppearanceCell.Options.UseTextOptions = true
        Me.GvColPurchaseDate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColPurchaseDate.AppearanceHeader.Options.UseTextOptions = true
        Me.GvColPurchaseDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColPurchaseDate.Caption = "GvColPurchaseDate"
        Me.GvColPurchaseDate.FieldName = "PurchaseDate"
        Me.GvColPurchaseDate.Name = "GvColPurchaseDate"
        '
        'GvColMaturityDate
        '
        Me.GvColMaturityDate.AppearanceCell.Options.UseTextOptions = true
        Me.GvColMaturityDate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColMaturityDate.AppearanceHeader.Options.UseTextOptions = true
        Me.GvColMaturityDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColMaturityDate.Caption = "GvColMaturityDate"
        Me.GvColMaturityDate.FieldName = "MaturityDate"
        Me.GvColMaturityDate.Name = "GvColMaturityDate"
        '
        'GvColIntSector
        '
        Me.GvColIntSector.Caption = "GvColIntSector"
        Me.GvColIntSector.FieldName = "qIntSector"
        Me.GvColIntSector.Name = "GvColIntSector"
        '
        'GvColWeight
        '
        Me.GvColWeight.AppearanceHeader.Options.UseTextOptions = true
        Me.GvColWeight.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColWeight.Caption = "GvColWeight"
        Me.GvColWeight.DisplayFormat.FormatString = "f4"
        Me.GvColWeight.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColWeight.FieldName = "Weight"
        Me.GvColWeight.MaxWidth = 75
        Me.GvColWeight.Name = "GvColWeight"
        '
        'PnTop
        '
        Me.PnTop.Controls.Add(Me.GrpChart)
        Me.PnTop.Controls.Add(Me.GrpFundGroup)
        Me.PnTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnTop.Location = New System.Drawing.Point(2, 2)
        Me.PnTop.Name = "PnTop"
        Me.PnTop.Size = New System.Drawing.Size(876, 225)
        Me.PnTop.TabIndex = 2
        '
        'GrpChart
        '
        Me.GrpChart.Controls.Add(Me.ChartPrice)
        Me.GrpChart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpChart.Location = New System.Drawing.Point(502, 2)
        Me.GrpChart.Name = "GrpChart"
        Me.GrpChart.Size = New System.Drawing.Size(372, 221)
        Me.GrpChart.TabIndex = 0
        Me.GrpChart.Text = "GrpChart"
        '
        'ChartPrice
        '
        XyDiagram1.AxisX.VisibleInPanesSerializable = "-1"
        XyDiagram1.AxisX.WholeRange.EndSideMargin = 0R
        XyDiagram1.AxisX.WholeRange.StartSideMargin = 0R
        XyDiagram1.AxisY.AutoScaleBreaks.Enabled = true
        XyDiagram1.AxisY.AutoScaleBreaks.MaxCount = 1
        XyDiagram1.AxisY.Label.TextPattern = "{V:n}"
        XyDiagram1.AxisY.NumericScaleOptions.AutoGrid = false
        XyDiagram1.AxisY.NumericScaleOptions.GridSpacing = 0.5R
        XyDiagram1.AxisY.ScaleBreakOptions.Style = DevExpress.XtraCharts.ScaleBreakStyle.Straight
        XyDiagram1.AxisY.VisibleInPanesSerializable = "-1"
        XyDiagram1.PaneDistance = 2
        Me.ChartPrice.Diagram = XyDiagram1
        Me.ChartPrice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChartPrice.Legend.Border.Visibility = DevExpress.Utils.DefaultBoolean.[True]
        Me.ChartPrice.Legend.MarkerMode = DevExpress.XtraCharts.LegendMarkerMode.MarkerAndCheckBox
        Me.ChartPrice.Legend.Name = "Default Legend"
        Me.ChartPrice.Legend.TextVisible = false
        Me.ChartPrice.Legend.Visibility = DevExpress.Utils.DefaultBoolean.[False]
        Me.ChartPrice.Location = New System.Drawing.Point(2, 23)
        Me.ChartPrice.Name = "ChartPrice"
        Series1.ArgumentDataMember = "ValueDate"
        PointSeriesLabel1.Border.Visibility = DevExpress.Utils.DefaultBoolean.[True]
        PointSeriesLabel1.LineVisibility = DevExpress.Utils.DefaultBoolean.[True]
        PointSeriesLabel1.TextAlignment = System.Drawing.StringAlignment.Near
        PointSeriesLabel1.TextPattern = "{V:n}"
        Series1.Label = PointSeriesLabel1
        Series1.LabelsVisibility = DevExpress.Utils.DefaultBoolean.[True]
        Series1.Name = "MarketValue"
        Series1.SeriesID = 0
        Series1.ValueDataMembersSerializable = "ProductMarketValue"
        SplineAreaSeriesView1.ColorEach = true
        Series1.View = SplineAreaSeriesView1
        Me.ChartPrice.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series1}
        Me.ChartPrice.SeriesTemplate.ArgumentDataMember = "ValueDate"
        Me.ChartPrice.SeriesTemplate.ValueDataMembersSerializable = "ProductMarketValue"
        Me.ChartPrice.SeriesTemplate.View = SplineAreaSeriesView2
        Me.ChartPrice.Size = New System.Drawing.Size(368, 196)
        Me.ChartPrice.TabIndex = 23
        '
        'GrpFundGroup
        '
        Me.GrpFundGroup.Controls.Add(Me.LblFundGrpValue)
        Me.GrpFundGroup.Controls.Add(Me.LblFundGrp)
        Me.GrpFundGroup.Controls.Add(Me.BtnExcel)
        Me.GrpFundGroup.Controls.Add(Me.LblPortFolioValue)
        Me.GrpFundGroup.Controls.Add(Me.LblIndexBenchmark)
        Me.GrpFundGroup.Controls.Add(Me.LblPortFolioValueLabel)
        Me.GrpFundGroup.Controls.Add(Me.LblMV)
        Me.GrpFundGroup.Controls.Add(Me.LblFundGrpCode)
        Me.GrpFundGroup.Controls.Add(Me.LblTotalMVLabel)
        Me.GrpFundGroup.Controls.Add(Me.CmbIndexBenchmark)
        Me.GrpFundGroup.Controls.Add(Me.CmbFundGrpCode)
        Me.GrpFundGroup.Dock = System.Windows.Forms.DockStyle.Left
        Me.GrpFundGroup.Location = New System.Drawing.Point(2, 2)
        Me.GrpFundGroup.Name = "GrpFundGroup"
        Me.GrpFundGroup.Size = New System.Drawing.Size(500, 221)
        Me.GrpFundGroup.TabIndex = 0
        Me.GrpFundGroup.Text = "GrpFundGroup"
        '
        'LblFundGrpValue
        '
        Me.LblFundGrpValue.Location = New System.Drawing.Point(141, 65)
        Me.LblFundGrpValue.Name = "LblFundGrpValue"
        Me.LblFundGrpValue.Size = New System.Drawing.Size(4, 13)
        Me.LblFundGrpValue.TabIndex = 20
        Me.LblFundGrpValue.Text = "-"
        '
        'LblFundGrp
        '
        Me.LblFundGrp.Location = New System.Drawing.Point(29, 65)
        Me.LblFundGrp.Name = "LblFundGrp"
        Me.LblFundGrp.Size = New System.Drawing.Size(54, 13)
        Me.LblFundGrp.TabIndex = 19
        Me.LblFundGrp.Text = "LblFundGrp"
        '
        'BtnExcel
        '
        Me.BtnExcel.ImageOptions.Image = CType(resources.GetObject("BtnExcel.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnExcel.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnExcel.Location = New System.Drawing.Point(367, 121)
        Me.BtnExcel.Name = "BtnExcel"
        Me.BtnExcel.Size = New System.Drawing.Size(100, 56)
        Me.BtnExcel.TabIndex = 2
        Me.BtnExcel.Text = "BtnExcel"
        '
        'LblPortFolioValue
        '
        Me.LblPortFolioValue.Appearance.Font = New System.Drawing.Font("Tahoma", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPortFolioValue.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LblPortFolioValue.Appearance.Options.UseFont = true
        Me.LblPortFolioValue.Appearance.Options.UseForeColor = true
        Me.LblPortFolioValue.Appearance.Options.UseTextOptions = true
        Me.LblPortFolioValue.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LblPortFolioValue.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblPortFolioValue.Location = New System.Drawing.Point(175, 133)
        Me.LblPortFolioValue.Name = "LblPortFolioValue"
        Me.LblPortFolioValue.Size = New System.Drawing.Size(146, 14)
        Me.LblPortFolioValue.TabIndex = 15
        Me.LblPortFolioValue.Text = "0"
        '
        'LblIndexBenchmark
        '
        Me.LblIndexBenchmark.Location = New System.Drawing.Point(29, 92)
        Me.LblIndexBenchmark.Name = "LblIndexBenchmark"
        Me.LblIndexBenchmark.Size = New System.Drawing.Size(93, 13)
        Me.LblIndexBenchmark.TabIndex = 18
        Me.LblIndexBenchmark.Text = "LblIndexBenchmark"
        Me.LblIndexBenchmark.Visible = false
        '
        'LblPortFolioValueLabel
        '
        Me.LblPortFolioValueLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPortFolioValueLabel.Appearance.Options.UseFont = true
        Me.LblPortFolioValueLabel.Location = New System.Drawing.Point(29, 134)
        Me.LblPortFolioValueLabel.Name = "LblPortFolioValueLabel"
        Me.LblPortFolioValueLabel.Size = New System.Drawing.Size(138, 14)
        Me.LblPortFolioValueLabel.TabIndex = 14
        Me.LblPortFolioValueLabel.Text = "LblPortFolioValueLabel"
        '
        'LblMV
        '
        Me.LblMV.Appearance.Font = New System.Drawing.Font("Tahoma", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMV.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LblMV.Appearance.Options.UseFont = true
        Me.LblMV.Appearance.Options.UseForeColor = true
        Me.LblMV.Appearance.Options.UseTextOptions = true
        Me.LblMV.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LblMV.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblMV.Location = New System.Drawing.Point(175, 158)
        Me.LblMV.Name = "LblMV"
        Me.LblMV.Size = New System.Drawing.Size(146, 14)
        Me.LblMV.TabIndex = 13
        Me.LblMV.Text = "0"
        '
        'LblFundGrpCode
        '
        Me.LblFundGrpCode.Location = New System.Drawing.Point(29, 43)
        Me.LblFundGrpCode.Name = "LblFundGrpCode"
        Me.LblFundGrpCode.Size = New System.Drawing.Size(79, 13)
        Me.LblFundGrpCode.TabIndex = 7
        Me.LblFundGrpCode.Text = "LblFundGrpCode"
        '
        'LblTotalMVLabel
        '
        Me.LblTotalMVLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotalMVLabel.Appearance.Options.UseFont = true
        Me.LblTotalMVLabel.Location = New System.Drawing.Point(29, 159)
        Me.LblTotalMVLabel.Name = "LblTotalMVLabel"
        Me.LblTotalMVLabel.Size = New System.Drawing.Size(100, 14)
        Me.LblTotalMVLabel.TabIndex = 12
        Me.LblTotalMVLabel.Text = "LblTotalMVLabel"
        '
        'CmbIndexBenchmark
        '
        Me.CmbIndexBenchmark.Location = New System.Drawing.Point(141, 89)
        Me.CmbIndexBenchmark.Name = "CmbIndexBenchmark"
        Me.CmbIndexBenchmark.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbIndexBenchmark.Properties.DropDownRows = 8
        Me.CmbIndexBenchmark.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbIndexBenchmark.Properties.HotTrackItems = false
        Me.CmbIndexBenchmark.Properties.NullText = ""
        Me.CmbIndexBenchmark.Properties.PopupWidth = 350
        Me.CmbIndexBenchmark.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.CmbIndexBenchmark.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbIndexBenchmark.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbIndexBenchmark.Size = New System.Drawing.Size(150, 20)
        Me.CmbIndexBenchmark.TabIndex = 1
        Me.CmbIndexBenchmark.Visible = false
        '
        'CmbFundGrpCode
        '
        Me.CmbFundGrpCode.Location = New System.Drawing.Point(141, 39)
        Me.CmbFundGrpCode.Name = "CmbFundGrpCode"
        Me.CmbFundGrpCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbFundGrpCode.Properties.Appearance.Options.UseBackColor = true
        Me.CmbFundGrpCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbFundGrpCode.Properties.DropDownRows = 8
        Me.CmbFundGrpCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbFundGrpCode.Properties.HotTrackItems = false
        Me.CmbFundGrpCode.Properties.NullText = ""
        Me.CmbFundGrpCode.Properties.PopupWidth = 350
        Me.CmbFundGrpCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.CmbFundGrpCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbFundGrpCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbFundGrpCode.Size = New System.Drawing.Size(150, 20)
        Me.CmbFundGrpCode.TabIndex = 0
        '
        'NavBarRight
        '
        Me.NavBarRight.ActiveGroup = Me.NavBarGroupMain
        Me.NavBarRight.Controls.Add(Me.NavBarGroupContainerMain)
        Me.NavBarRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.NavBarRight.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGroupMain})
        Me.NavBarRight.Location = New System.Drawing.Point(880, 0)
        Me.NavBarRight.Name = "NavBarRight"
        Me.NavBarRight.NavigationPaneMaxVisibleGroups = 0
        Me.NavBarRight.OptionsNavPane.ExpandedWidth = 400
        Me.NavBarRight.OptionsNavPane.ShowOverflowPanel = false
        Me.NavBarRight.PaintStyleKind = DevExpress.XtraNavBar.NavBarViewKind.NavigationPane
        Me.NavBarRight.ShowIcons = DevExpress.Utils.DefaultBoolean.[True]
        Me.NavBarRight.Size = New System.Drawing.Size(400, 600)
        Me.NavBarRight.TabIndex = 3
        '
        'NavBarGroupMain
        '
        Me.NavBarGroupMain.Caption = "Grouping"
        Me.NavBarGroupMain.ControlContainer = Me.NavBarGroupContainerMain
        Me.NavBarGroupMain.Expanded = true
        Me.NavBarGroupMain.GroupClientHeight = 557
        Me.NavBarGroupMain.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroupMain.Name = "NavBarGroupMain"
        Me.NavBarGroupMain.ShowIcons = DevExpress.Utils.DefaultBoolean.[False]
        '
        'NavBarGroupContainerMain
        '
        Me.NavBarGroupContainerMain.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.NavBarGroupContainerMain.Appearance.Options.UseBackColor = true
        Me.NavBarGroupContainerMain.Controls.Add(Me.TabPaneOther)
        Me.NavBarGroupContainerMain.Controls.Add(Me.GrpAssetClass)
        Me.NavBarGroupContainerMain.Name = "NavBarGroupContainerMain"
        Me.NavBarGroupContainerMain.Size = New System.Drawing.Size(400, 558)
        Me.NavBarGroupContainerMain.TabIndex = 0
        '
        'UcRPFundView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PnMain)
        Me.Controls.Add(Me.NavBarRight)
        Me.Name = "UcRPFundView"
        Me.Size = New System.Drawing.Size(1280, 600)
        CType(Me.TabPaneOther, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPaneOther.ResumeLayout(false)
        Me.TabPageKLSESector.ResumeLayout(false)
        CType(Me.GridKLSESector, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewKLSESector, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageIntSector.ResumeLayout(false)
        CType(Me.GridIntSector, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewIntSector, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpAssetClass, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpAssetClass.ResumeLayout(false)
        CType(Me.GridAssetClass, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewAssetClass, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnMain.ResumeLayout(false)
        CType(Me.GrpHoldings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpHoldings.ResumeLayout(false)
        CType(Me.GridStock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewStock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnTop.ResumeLayout(false)
        CType(Me.GrpChart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpChart.ResumeLayout(false)
        CType(XyDiagram1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PointSeriesLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SplineAreaSeriesView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SplineAreaSeriesView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpFundGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpFundGroup.ResumeLayout(false)
        Me.GrpFundGroup.PerformLayout
        CType(Me.CmbIndexBenchmark.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbFundGrpCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavBarRight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarRight.ResumeLayout(false)
        Me.NavBarGroupContainerMain.ResumeLayout(false)
        Me.ResumeLayout(false)

    End Sub

End Class
