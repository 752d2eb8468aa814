<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRSPFAllocation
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
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRSPFAllocation))
        Me.GvColAlloStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridTrade = New DevExpress.XtraGrid.GridControl()
        Me.GvTrade = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvColAlloCashPct = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColCashAvailable = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColAction = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BtnAllocate = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GvColBuySell = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColqStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColStockName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColSecuredQty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColAVGPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColExchangeRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColTotalGrossProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColTotalNetProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColTotalExpenses = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColMarketTradeCount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColRTCTradeCount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColSettleDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PnTop = New DevExpress.XtraEditors.PanelControl()
        Me.BtnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.TxtCashBalPct = New DevExpress.XtraEditors.TextEdit()
        Me.TxtTotalCashAvailable = New DevExpress.XtraEditors.TextEdit()
        Me.TxtTotalPoolCash = New DevExpress.XtraEditors.TextEdit()
        Me.LblTotalCashAvailable = New DevExpress.XtraEditors.LabelControl()
        Me.LblTotalPoolCash = New DevExpress.XtraEditors.LabelControl()
        CType(Me.GridTrade, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GvTrade, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BtnAllocate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnTop.SuspendLayout()
        CType(Me.TxtCashBalPct.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTotalCashAvailable.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTotalPoolCash.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GvColAlloStatus
        '
        Me.GvColAlloStatus.AppearanceCell.Options.UseTextOptions = True
        Me.GvColAlloStatus.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvColAlloStatus.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColAlloStatus.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvColAlloStatus.Caption = "Status"
        Me.GvColAlloStatus.FieldName = "AlloStatus"
        Me.GvColAlloStatus.MinWidth = 100
        Me.GvColAlloStatus.Name = "GvColAlloStatus"
        Me.GvColAlloStatus.OptionsColumn.AllowEdit = False
        Me.GvColAlloStatus.Visible = True
        Me.GvColAlloStatus.VisibleIndex = 13
        Me.GvColAlloStatus.Width = 100
        '
        'GridTrade
        '
        Me.GridTrade.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridTrade.Location = New System.Drawing.Point(0, 159)
        Me.GridTrade.MainView = Me.GvTrade
        Me.GridTrade.Name = "GridTrade"
        Me.GridTrade.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.BtnAllocate})
        Me.GridTrade.Size = New System.Drawing.Size(1200, 581)
        Me.GridTrade.TabIndex = 4
        Me.GridTrade.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GvTrade})
        '
        'GvTrade
        '
        Me.GvTrade.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvColAlloStatus, Me.GvColAlloCashPct, Me.GvColCashAvailable, Me.GvColAction, Me.GvColBuySell, Me.GvColqStockCode, Me.GvColStockName, Me.GvColSecuredQty, Me.GvColAVGPrice, Me.GvColExchangeRate, Me.GvColTotalGrossProceed, Me.GvColTotalNetProceed, Me.GvColTotalExpenses, Me.GvColMarketTradeCount, Me.GvColRTCTradeCount, Me.GvColTradeDate, Me.GvColSettleDate})
        Me.GvTrade.FixedLineWidth = 1
        GridFormatRule1.Column = Me.GvColAlloStatus
        GridFormatRule1.ColumnApplyTo = Me.GvColAlloStatus
        GridFormatRule1.Name = "Status-Allocated"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.LightGreen
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = "Allocated"
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule2.Column = Me.GvColAlloStatus
        GridFormatRule2.ColumnApplyTo = Me.GvColAlloStatus
        GridFormatRule2.Name = "Status-Pending"
        FormatConditionRuleValue2.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        FormatConditionRuleValue2.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue2.Value1 = "Pending"
        GridFormatRule2.Rule = FormatConditionRuleValue2
        Me.GvTrade.FormatRules.Add(GridFormatRule1)
        Me.GvTrade.FormatRules.Add(GridFormatRule2)
        Me.GvTrade.GridControl = Me.GridTrade
        Me.GvTrade.Name = "GvTrade"
        Me.GvTrade.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GvTrade.OptionsView.ColumnAutoWidth = False
        Me.GvTrade.OptionsView.ShowGroupPanel = False
        Me.GvTrade.RowHeight = 25
        '
        'GvColAlloCashPct
        '
        Me.GvColAlloCashPct.AppearanceCell.Options.UseTextOptions = True
        Me.GvColAlloCashPct.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvColAlloCashPct.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColAlloCashPct.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvColAlloCashPct.Caption = "%"
        Me.GvColAlloCashPct.DisplayFormat.FormatString = "f6"
        Me.GvColAlloCashPct.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColAlloCashPct.FieldName = "AlloCashPct"
        Me.GvColAlloCashPct.MaxWidth = 100
        Me.GvColAlloCashPct.MinWidth = 100
        Me.GvColAlloCashPct.Name = "GvColAlloCashPct"
        Me.GvColAlloCashPct.OptionsColumn.AllowEdit = False
        Me.GvColAlloCashPct.Visible = True
        Me.GvColAlloCashPct.VisibleIndex = 4
        Me.GvColAlloCashPct.Width = 100
        '
        'GvColCashAvailable
        '
        Me.GvColCashAvailable.AppearanceCell.Options.UseTextOptions = True
        Me.GvColCashAvailable.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvColCashAvailable.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColCashAvailable.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvColCashAvailable.Caption = "Total Holding | Cash"
        Me.GvColCashAvailable.DisplayFormat.FormatString = "{0:n}"
        Me.GvColCashAvailable.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColCashAvailable.FieldName = "CashAvailable"
        Me.GvColCashAvailable.MinWidth = 125
        Me.GvColCashAvailable.Name = "GvColCashAvailable"
        Me.GvColCashAvailable.OptionsColumn.AllowEdit = False
        Me.GvColCashAvailable.Visible = True
        Me.GvColCashAvailable.VisibleIndex = 6
        Me.GvColCashAvailable.Width = 125
        '
        'GvColAction
        '
        Me.GvColAction.ColumnEdit = Me.BtnAllocate
        Me.GvColAction.MaxWidth = 100
        Me.GvColAction.MinWidth = 100
        Me.GvColAction.Name = "GvColAction"
        Me.GvColAction.Visible = True
        Me.GvColAction.VisibleIndex = 3
        Me.GvColAction.Width = 100
        '
        'BtnAllocate
        '
        EditorButtonImageOptions1.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.BtnAllocate.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Allocate", -1, True, True, True, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.BtnAllocate.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.BtnAllocate.Name = "BtnAllocate"
        Me.BtnAllocate.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'GvColBuySell
        '
        Me.GvColBuySell.AppearanceCell.Options.UseTextOptions = True
        Me.GvColBuySell.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvColBuySell.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColBuySell.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvColBuySell.Caption = "Buy | Sell"
        Me.GvColBuySell.FieldName = "qTrnCode"
        Me.GvColBuySell.Name = "GvColBuySell"
        Me.GvColBuySell.OptionsColumn.AllowEdit = False
        Me.GvColBuySell.Visible = True
        Me.GvColBuySell.VisibleIndex = 0
        Me.GvColBuySell.Width = 63
        '
        'GvColqStockCode
        '
        Me.GvColqStockCode.AppearanceCell.Options.UseTextOptions = True
        Me.GvColqStockCode.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvColqStockCode.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColqStockCode.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvColqStockCode.Caption = "Stock Code"
        Me.GvColqStockCode.FieldName = "qStockCode"
        Me.GvColqStockCode.Name = "GvColqStockCode"
        Me.GvColqStockCode.OptionsColumn.AllowEdit = False
        Me.GvColqStockCode.Visible = True
        Me.GvColqStockCode.VisibleIndex = 1
        Me.GvColqStockCode.Width = 63
        '
        'GvColStockName
        '
        Me.GvColStockName.Caption = "Stock Name"
        Me.GvColStockName.FieldName = "StockName"
        Me.GvColStockName.Name = "GvColStockName"
        Me.GvColStockName.OptionsColumn.AllowEdit = False
        Me.GvColStockName.Visible = True
        Me.GvColStockName.VisibleIndex = 2
        Me.GvColStockName.Width = 63
        '
        'GvColSecuredQty
        '
        Me.GvColSecuredQty.AppearanceCell.Options.UseTextOptions = True
        Me.GvColSecuredQty.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvColSecuredQty.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColSecuredQty.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvColSecuredQty.Caption = "Trade Quantity"
        Me.GvColSecuredQty.DisplayFormat.FormatString = "{0:n}"
        Me.GvColSecuredQty.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColSecuredQty.FieldName = "SecuredQty"
        Me.GvColSecuredQty.MinWidth = 100
        Me.GvColSecuredQty.Name = "GvColSecuredQty"
        Me.GvColSecuredQty.OptionsColumn.AllowEdit = False
        Me.GvColSecuredQty.Visible = True
        Me.GvColSecuredQty.VisibleIndex = 5
        Me.GvColSecuredQty.Width = 100
        '
        'GvColAVGPrice
        '
        Me.GvColAVGPrice.AppearanceCell.Options.UseTextOptions = True
        Me.GvColAVGPrice.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColAVGPrice.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColAVGPrice.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColAVGPrice.Caption = "Average Price"
        Me.GvColAVGPrice.DisplayFormat.FormatString = "f10"
        Me.GvColAVGPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColAVGPrice.FieldName = "AvgPrice"
        Me.GvColAVGPrice.Name = "GvColAVGPrice"
        Me.GvColAVGPrice.OptionsColumn.AllowEdit = False
        Me.GvColAVGPrice.Visible = True
        Me.GvColAVGPrice.VisibleIndex = 9
        Me.GvColAVGPrice.Width = 63
        '
        'GvColExchangeRate
        '
        Me.GvColExchangeRate.AppearanceCell.Options.UseTextOptions = True
        Me.GvColExchangeRate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColExchangeRate.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColExchangeRate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColExchangeRate.Caption = "Exchange Rate"
        Me.GvColExchangeRate.DisplayFormat.FormatString = "f10"
        Me.GvColExchangeRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColExchangeRate.FieldName = "ExchangeRate"
        Me.GvColExchangeRate.Name = "GvColExchangeRate"
        Me.GvColExchangeRate.Visible = True
        Me.GvColExchangeRate.VisibleIndex = 10
        Me.GvColExchangeRate.Width = 63
        '
        'GvColTotalGrossProceed
        '
        Me.GvColTotalGrossProceed.AppearanceCell.Options.UseTextOptions = True
        Me.GvColTotalGrossProceed.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColTotalGrossProceed.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColTotalGrossProceed.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColTotalGrossProceed.Caption = "Total Gross Proceed"
        Me.GvColTotalGrossProceed.DisplayFormat.FormatString = "{0:n}"
        Me.GvColTotalGrossProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColTotalGrossProceed.FieldName = "TotalGrossProceed"
        Me.GvColTotalGrossProceed.Name = "GvColTotalGrossProceed"
        Me.GvColTotalGrossProceed.OptionsColumn.AllowEdit = False
        '
        'GvColTotalNetProceed
        '
        Me.GvColTotalNetProceed.AppearanceCell.Options.UseTextOptions = True
        Me.GvColTotalNetProceed.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColTotalNetProceed.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColTotalNetProceed.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColTotalNetProceed.Caption = "Net Proceed"
        Me.GvColTotalNetProceed.DisplayFormat.FormatString = "{0:n}"
        Me.GvColTotalNetProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColTotalNetProceed.FieldName = "TotalNetProceed"
        Me.GvColTotalNetProceed.Name = "GvColTotalNetProceed"
        Me.GvColTotalNetProceed.OptionsColumn.AllowEdit = False
        Me.GvColTotalNetProceed.Visible = True
        Me.GvColTotalNetProceed.VisibleIndex = 7
        Me.GvColTotalNetProceed.Width = 63
        '
        'GvColTotalExpenses
        '
        Me.GvColTotalExpenses.AppearanceCell.Options.UseTextOptions = True
        Me.GvColTotalExpenses.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColTotalExpenses.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColTotalExpenses.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColTotalExpenses.Caption = "Total Expenses"
        Me.GvColTotalExpenses.DisplayFormat.FormatString = "{0:n}"
        Me.GvColTotalExpenses.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColTotalExpenses.FieldName = "TotalExpenses"
        Me.GvColTotalExpenses.Name = "GvColTotalExpenses"
        Me.GvColTotalExpenses.OptionsColumn.AllowEdit = False
        Me.GvColTotalExpenses.Visible = True
        Me.GvColTotalExpenses.VisibleIndex = 8
        Me.GvColTotalExpenses.Width = 63
        '
        'GvColMarketTradeCount
        '
        Me.GvColMarketTradeCount.AppearanceCell.Options.UseTextOptions = True
        Me.GvColMarketTradeCount.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvColMarketTradeCount.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColMarketTradeCount.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvColMarketTradeCount.Caption = "# Market Trade"
        Me.GvColMarketTradeCount.DisplayFormat.FormatString = "d"
        Me.GvColMarketTradeCount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColMarketTradeCount.FieldName = "TradeCountMarket"
        Me.GvColMarketTradeCount.Name = "GvColMarketTradeCount"
        Me.GvColMarketTradeCount.OptionsColumn.AllowEdit = False
        Me.GvColMarketTradeCount.Visible = True
        Me.GvColMarketTradeCount.VisibleIndex = 11
        Me.GvColMarketTradeCount.Width = 63
        '
        'GvColRTCTradeCount
        '
        Me.GvColRTCTradeCount.AppearanceCell.Options.UseTextOptions = True
        Me.GvColRTCTradeCount.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvColRTCTradeCount.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColRTCTradeCount.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvColRTCTradeCount.Caption = "# Retail Trade"
        Me.GvColRTCTradeCount.DisplayFormat.FormatString = "d"
        Me.GvColRTCTradeCount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColRTCTradeCount.FieldName = "TradeCountRTC"
        Me.GvColRTCTradeCount.Name = "GvColRTCTradeCount"
        Me.GvColRTCTradeCount.OptionsColumn.AllowEdit = False
        Me.GvColRTCTradeCount.Visible = True
        Me.GvColRTCTradeCount.VisibleIndex = 12
        Me.GvColRTCTradeCount.Width = 69
        '
        'GvColTradeDate
        '
        Me.GvColTradeDate.Caption = "Trade Date"
        Me.GvColTradeDate.FieldName = "TradeDate"
        Me.GvColTradeDate.Name = "GvColTradeDate"
        Me.GvColTradeDate.OptionsColumn.AllowEdit = False
        Me.GvColTradeDate.Visible = True
        Me.GvColTradeDate.VisibleIndex = 14
        Me.GvColTradeDate.Width = 60
        '
        'GvColSettleDate
        '
        Me.GvColSettleDate.Caption = "Settle Date"
        Me.GvColSettleDate.FieldName = "SettleDate"
        Me.GvColSettleDate.Name = "GvColSettleDate"
        Me.GvColSettleDate.OptionsColumn.AllowEdit = False
        Me.GvColSettleDate.Visible = True
        Me.GvColSettleDate.VisibleIndex = 15
        Me.GvColSettleDate.Width = 67
        '
        'PnTop
        '
        Me.PnTop.Controls.Add(Me.BtnRefresh)
        Me.PnTop.Controls.Add(Me.TxtCashBalPct)
        Me.PnTop.Controls.Add(Me.TxtTotalCashAvailable)
        Me.PnTop.Controls.Add(Me.TxtTotalPoolCash)
        Me.PnTop.Controls.Add(Me.LblTotalCashAvailable)
        Me.PnTop.Controls.Add(Me.LblTotalPoolCash)
        Me.PnTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnTop.Location = New System.Drawing.Point(0, 0)
        Me.PnTop.Name = "PnTop"
        Me.PnTop.Size = New System.Drawing.Size(1200, 159)
        Me.PnTop.TabIndex = 3
        '
        'BtnRefresh
        '
        Me.BtnRefresh.ImageOptions.Image = CType(resources.GetObject("BtnRefresh.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRefresh.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.BtnRefresh.Location = New System.Drawing.Point(252, 92)
        Me.BtnRefresh.Name = "BtnRefresh"
        Me.BtnRefresh.Size = New System.Drawing.Size(107, 49)
        Me.BtnRefresh.TabIndex = 3
        Me.BtnRefresh.Text = "Refresh"
        '
        'TxtCashBalPct
        '
        Me.TxtCashBalPct.EditValue = ""
        Me.TxtCashBalPct.Location = New System.Drawing.Point(252, 59)
        Me.TxtCashBalPct.Name = "TxtCashBalPct"
        Me.TxtCashBalPct.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.TxtCashBalPct.Properties.Appearance.Options.UseFont = True
        Me.TxtCashBalPct.Properties.Appearance.Options.UseTextOptions = True
        Me.TxtCashBalPct.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TxtCashBalPct.Size = New System.Drawing.Size(64, 28)
        Me.TxtCashBalPct.TabIndex = 1
        '
        'TxtTotalCashAvailable
        '
        Me.TxtTotalCashAvailable.EditValue = ""
        Me.TxtTotalCashAvailable.Location = New System.Drawing.Point(321, 59)
        Me.TxtTotalCashAvailable.Name = "TxtTotalCashAvailable"
        Me.TxtTotalCashAvailable.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.TxtTotalCashAvailable.Properties.Appearance.Options.UseFont = True
        Me.TxtTotalCashAvailable.Properties.Appearance.Options.UseTextOptions = True
        Me.TxtTotalCashAvailable.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtTotalCashAvailable.Properties.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.TxtTotalCashAvailable.Size = New System.Drawing.Size(145, 28)
        Me.TxtTotalCashAvailable.TabIndex = 2
        '
        'TxtTotalPoolCash
        '
        Me.TxtTotalPoolCash.EditValue = ""
        Me.TxtTotalPoolCash.Location = New System.Drawing.Point(252, 25)
        Me.TxtTotalPoolCash.Name = "TxtTotalPoolCash"
        Me.TxtTotalPoolCash.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.TxtTotalPoolCash.Properties.Appearance.Options.UseFont = True
        Me.TxtTotalPoolCash.Properties.Appearance.Options.UseTextOptions = True
        Me.TxtTotalPoolCash.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtTotalPoolCash.Properties.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.TxtTotalPoolCash.Size = New System.Drawing.Size(214, 28)
        Me.TxtTotalPoolCash.TabIndex = 0
        '
        'LblTotalCashAvailable
        '
        Me.LblTotalCashAvailable.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.LblTotalCashAvailable.Appearance.Options.UseFont = True
        Me.LblTotalCashAvailable.Location = New System.Drawing.Point(40, 65)
        Me.LblTotalCashAvailable.Name = "LblTotalCashAvailable"
        Me.LblTotalCashAvailable.Size = New System.Drawing.Size(139, 21)
        Me.LblTotalCashAvailable.TabIndex = 3
        Me.LblTotalCashAvailable.Text = "% | Cash Balance:"
        '
        'LblTotalPoolCash
        '
        Me.LblTotalPoolCash.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.LblTotalPoolCash.Appearance.Options.UseFont = True
        Me.LblTotalPoolCash.Location = New System.Drawing.Point(40, 31)
        Me.LblTotalPoolCash.Name = "LblTotalPoolCash"
        Me.LblTotalPoolCash.Size = New System.Drawing.Size(150, 21)
        Me.LblTotalPoolCash.TabIndex = 2
        Me.LblTotalPoolCash.Text = "Pool Cash Available:"
        '
        'UcRSPFAllocation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridTrade)
        Me.Controls.Add(Me.PnTop)
        Me.Name = "UcRSPFAllocation"
        Me.Size = New System.Drawing.Size(1200, 740)
        CType(Me.GridTrade, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GvTrade, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BtnAllocate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnTop.ResumeLayout(False)
        Me.PnTop.PerformLayout()
        CType(Me.TxtCashBalPct.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTotalCashAvailable.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTotalPoolCash.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GridTrade As DevExpress.XtraGrid.GridControl
    Friend WithEvents GvTrade As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PnTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GvColqStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColStockName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColSecuredQty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColAVGPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColTotalGrossProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColTotalNetProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColTotalExpenses As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColMarketTradeCount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColRTCTradeCount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TxtTotalCashAvailable As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtTotalPoolCash As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblTotalCashAvailable As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblTotalPoolCash As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GvColAlloStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColAlloCashPct As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColCashAvailable As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColAction As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BtnAllocate As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents GvColBuySell As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TxtCashBalPct As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GvColExchangeRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BtnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GvColTradeDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColSettleDate As DevExpress.XtraGrid.Columns.GridColumn
End Class
