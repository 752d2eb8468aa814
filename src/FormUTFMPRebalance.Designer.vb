<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormUTFMPRebalance
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormUTFMPRebalance))
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule3 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue3 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule4 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue4 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.BtnRebalance = New DevExpress.XtraEditors.SimpleButton()
        Me.GridHolding = New DevExpress.XtraGrid.GridControl()
        Me.GvHolding = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvColqStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColStockName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColUnitFaceValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColMarketValueFC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColPctCurrent = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColPctStrategy = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PnTop = New DevExpress.XtraEditors.PanelControl()
        Me.LblModel = New DevExpress.XtraEditors.LabelControl()
        Me.LblFund = New DevExpress.XtraEditors.LabelControl()
        CType(Me.GridHolding, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GvHolding, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnRebalance
        '
        Me.BtnRebalance.Appearance.Options.UseTextOptions = True
        Me.BtnRebalance.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.BtnRebalance.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.BtnRebalance.ImageOptions.ImageToTextIndent = 5
        Me.BtnRebalance.ImageOptions.SvgImage = CType(resources.GetObject("BtnRebalance.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BtnRebalance.Location = New System.Drawing.Point(1133, 30)
        Me.BtnRebalance.Name = "BtnRebalance"
        Me.BtnRebalance.Size = New System.Drawing.Size(133, 45)
        Me.BtnRebalance.TabIndex = 3
        Me.BtnRebalance.Text = "Individual Rebalancing"
        '
        'GridHolding
        '
        Me.GridHolding.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridHolding.Location = New System.Drawing.Point(0, 100)
        Me.GridHolding.MainView = Me.GvHolding
        Me.GridHolding.Name = "GridHolding"
        Me.GridHolding.Size = New System.Drawing.Size(1281, 588)
        Me.GridHolding.TabIndex = 2
        Me.GridHolding.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GvHolding})
        '
        'GvHolding
        '
        Me.GvHolding.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvColqStockCode, Me.GvColStockName, Me.GvColUnitFaceValue, Me.GvColMarketValueFC, Me.GvColPrice, Me.GvColPctCurrent, Me.GvColPctStrategy})
        GridFormatRule1.Name = "BUY"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.LightGreen
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Greater
        FormatConditionRuleValue1.Value1 = "0"
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule2.Name = "SELL"
        FormatConditionRuleValue2.Appearance.BackColor = System.Drawing.Color.LightPink
        FormatConditionRuleValue2.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue2.Value1 = "0"
        GridFormatRule2.Rule = FormatConditionRuleValue2
        GridFormatRule3.Name = "BUYAFTER"
        FormatConditionRuleValue3.Appearance.ForeColor = System.Drawing.Color.Green
        FormatConditionRuleValue3.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue3.Condition = DevExpress.XtraEditors.FormatCondition.Greater
        FormatConditionRuleValue3.Value1 = "0"
        GridFormatRule3.Rule = FormatConditionRuleValue3
        GridFormatRule4.Name = "SELLAFTER"
        FormatConditionRuleValue4.Appearance.ForeColor = System.Drawing.Color.Crimson
        FormatConditionRuleValue4.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue4.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue4.Value1 = "0"
        GridFormatRule4.Rule = FormatConditionRuleValue4
        Me.GvHolding.FormatRules.Add(GridFormatRule1)
        Me.GvHolding.FormatRules.Add(GridFormatRule2)
        Me.GvHolding.FormatRules.Add(GridFormatRule3)
        Me.GvHolding.FormatRules.Add(GridFormatRule4)
        Me.GvHolding.GridControl = Me.GridHolding
        Me.GvHolding.Name = "GvHolding"
        Me.GvHolding.OptionsBehavior.Editable = False
        Me.GvHolding.OptionsSelection.CheckBoxSelectorColumnWidth = 30
        Me.GvHolding.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GvHolding.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GvHolding.OptionsView.ShowFooter = True
        Me.GvHolding.OptionsView.ShowGroupPanel = False
        Me.GvHolding.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GvColPctCurrent, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'GvColqStockCode
        '
        Me.GvColqStockCode.Caption = "Stock Code"
        Me.GvColqStockCode.FieldName = "qStockCode"
        Me.GvColqStockCode.Name = "GvColqStockCode"
        Me.GvColqStockCode.Visible = True
        Me.GvColqStockCode.VisibleIndex = 0
        Me.GvColqStockCode.Width = 90
        '
        'GvColStockName
        '
        Me.GvColStockName.Caption = "Stock Name"
        Me.GvColStockName.FieldName = "StockName"
        Me.GvColStockName.Name = "GvColStockName"
        Me.GvColStockName.Visible = True
        Me.GvColStockName.VisibleIndex = 1
        Me.GvColStockName.Width = 90
        '
        'GvColUnitFaceValue
        '
        Me.GvColUnitFaceValue.AppearanceCell.Options.UseTextOptions = True
        Me.GvColUnitFaceValue.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColUnitFaceValue.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColUnitFaceValue.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColUnitFaceValue.Caption = "Holding"
        Me.GvColUnitFaceValue.DisplayFormat.FormatString = "{0:n}"
        Me.GvColUnitFaceValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColUnitFaceValue.FieldName = "Holding"
        Me.GvColUnitFaceValue.Name = "GvColUnitFaceValue"
        Me.GvColUnitFaceValue.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Holding", "{0:n}")})
        Me.GvColUnitFaceValue.Visible = True
        Me.GvColUnitFaceValue.VisibleIndex = 2
        Me.GvColUnitFaceValue.Width = 90
        '
        'GvColMarketValueFC
        '
        Me.GvColMarketValueFC.AppearanceCell.Options.UseTextOptions = True
        Me.GvColMarketValueFC.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColMarketValueFC.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColMarketValueFC.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColMarketValueFC.Caption = "Market Value"
        Me.GvColMarketValueFC.DisplayFormat.FormatString = "{0:n}"
        Me.GvColMarketValueFC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColMarketValueFC.FieldName = "MarketValueFC"
        Me.GvColMarketValueFC.Name = "GvColMarketValueFC"
        Me.GvColMarketValueFC.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MarketValueFC", "{0:n}")})
        Me.GvColMarketValueFC.Visible = True
        Me.GvColMarketValueFC.VisibleIndex = 3
        Me.GvColMarketValueFC.Width = 90
        '
        'GvColPrice
        '
        Me.GvColPrice.AppearanceCell.Options.UseTextOptions = True
        Me.GvColPrice.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvColPrice.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColPrice.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvColPrice.Caption = "Price"
        Me.GvColPrice.DisplayFormat.FormatString = "f4"
        Me.GvColPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColPrice.FieldName = "Price"
        Me.GvColPrice.Name = "GvColPrice"
        Me.GvColPrice.Visible = True
        Me.GvColPrice.VisibleIndex = 4
        Me.GvColPrice.Width = 90
        '
        'GvColPctCurrent
        '
        Me.GvColPctCurrent.AppearanceCell.Options.UseTextOptions = True
        Me.GvColPctCurrent.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvColPctCurrent.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColPctCurrent.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvColPctCurrent.Caption = "NAV Pct"
        Me.GvColPctCurrent.DisplayFormat.FormatString = "f4"
        Me.GvColPctCurrent.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColPctCurrent.FieldName = "NavPct"
        Me.GvColPctCurrent.Name = "GvColPctCurrent"
        Me.GvColPctCurrent.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "NavPct", "{0:f2}")})
        Me.GvColPctCurrent.Visible = True
        Me.GvColPctCurrent.VisibleIndex = 5
        Me.GvColPctCurrent.Width = 90
        '
        'GvColPctStrategy
        '
        Me.GvColPctStrategy.AppearanceCell.Options.UseTextOptions = True
        Me.GvColPctStrategy.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvColPctStrategy.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColPctStrategy.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvColPctStrategy.Caption = "Model Pct"
        Me.GvColPctStrategy.DisplayFormat.FormatString = "f4"
        Me.GvColPctStrategy.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColPctStrategy.FieldName = "ModelPct"
        Me.GvColPctStrategy.Name = "GvColPctStrategy"
        Me.GvColPctStrategy.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ModelPct", "{0:f2}")})
        Me.GvColPctStrategy.Visible = True
        Me.GvColPctStrategy.VisibleIndex = 6
        Me.GvColPctStrategy.Width = 103
        '
        'PnTop
        '
        Me.PnTop.Controls.Add(Me.LblModel)
        Me.PnTop.Controls.Add(Me.LblFund)
        Me.PnTop.Controls.Add(Me.BtnRebalance)
        Me.PnTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnTop.Location = New System.Drawing.Point(0, 0)
        Me.PnTop.Name = "PnTop"
        Me.PnTop.Size = New System.Drawing.Size(1281, 100)
        Me.PnTop.TabIndex = 11
        '
        'LblModel
        '
        Me.LblModel.Appearance.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.LblModel.Appearance.Options.UseFont = True
        Me.LblModel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblModel.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleRight
        Me.LblModel.Location = New System.Drawing.Point(49, 40)
        Me.LblModel.Name = "LblModel"
        Me.LblModel.Size = New System.Drawing.Size(505, 35)
        Me.LblModel.TabIndex = 12
        Me.LblModel.Text = "Model: "
        '
        'LblFund
        '
        Me.LblFund.Appearance.Font = New System.Drawing.Font("Arial", 14.0!)
        Me.LblFund.Appearance.Options.UseFont = True
        Me.LblFund.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblFund.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleRight
        Me.LblFund.Location = New System.Drawing.Point(49, 12)
        Me.LblFund.Name = "LblFund"
        Me.LblFund.Size = New System.Drawing.Size(505, 35)
        Me.LblFund.TabIndex = 11
        Me.LblFund.Text = "Fund:"
        '
        'FormUTFMPRebalance
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1281, 688)
        Me.Controls.Add(Me.GridHolding)
        Me.Controls.Add(Me.PnTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.ShowIcon = False
        Me.MaximizeBox = False
        Me.Name = "FormUTFMPRebalance"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Portfolio Fund Rebalancing"
        CType(Me.GridHolding, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GvHolding, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnTop.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BtnRebalance As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridHolding As DevExpress.XtraGrid.GridControl
    Friend WithEvents GvHolding As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PnTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GvColqStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColStockName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColUnitFaceValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColMarketValueFC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColPctCurrent As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColPctStrategy As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LblFund As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblModel As DevExpress.XtraEditors.LabelControl
End Class
