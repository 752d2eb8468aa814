<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRSFundWithdrawal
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
        Me.components = New System.ComponentModel.Container()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRSFundWithdrawal))
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.GvColUnGnL = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.LblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.BtnWithdraw = New DevExpress.XtraEditors.SimpleButton()
        Me.GridHolding = New DevExpress.XtraGrid.GridControl()
        Me.GvHolding = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvColqStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColStockName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColUnitFaceValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColMarketValueFC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColCostFC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColNavPct = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColPriceCurr = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RgWithdrawal = New DevExpress.XtraEditors.RadioGroup()
        Me.PnTop = New DevExpress.XtraEditors.PanelControl()
        Me.TxtAmount = New DevExpress.XtraEditors.TextEdit()
        Me.LblPartialAmount = New DevExpress.XtraEditors.LabelControl()
        Me.BtnList = New DevExpress.XtraEditors.SimpleButton()
        Me.DvpFund = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.CmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridHolding, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GvHolding, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RgWithdrawal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnTop.SuspendLayout()
        CType(Me.TxtAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DvpFund, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GvColUnGnL
        '
        Me.GvColUnGnL.AppearanceCell.Options.UseTextOptions = True
        Me.GvColUnGnL.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColUnGnL.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColUnGnL.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColUnGnL.Caption = "UnGnL"
        Me.GvColUnGnL.DisplayFormat.FormatString = "{0:n}"
        Me.GvColUnGnL.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColUnGnL.FieldName = "UnGnL"
        Me.GvColUnGnL.MinWidth = 30
        Me.GvColUnGnL.Name = "GvColUnGnL"
        Me.GvColUnGnL.OptionsColumn.AllowEdit = False
        Me.GvColUnGnL.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "UnGnL", "{0:n}")})
        Me.GvColUnGnL.Visible = True
        Me.GvColUnGnL.VisibleIndex = 7
        Me.GvColUnGnL.Width = 112
        '
        'CmbFundCode
        '
        Me.CmbFundCode.Location = New System.Drawing.Point(267, 32)
        Me.CmbFundCode.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CmbFundCode.Name = "CmbFundCode"
        Me.CmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbFundCode.Properties.Appearance.Options.UseBackColor = True
        EditorButtonImageOptions1.EnableTransparency = False
        Me.CmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "...", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.CmbFundCode.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Data", 262, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Data", 262, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Data", 262, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name1", "...", 30, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.CmbFundCode.Properties.DropDownRows = 8
        Me.CmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbFundCode.Properties.HotTrackItems = False
        Me.CmbFundCode.Properties.NullText = ""
        Me.CmbFundCode.Properties.ReadOnly = True
        Me.CmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbFundCode.Size = New System.Drawing.Size(225, 26)
        Me.CmbFundCode.TabIndex = 1
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.DvpFund.SetValidationRule(Me.CmbFundCode, ConditionValidationRule2)
        '
        'LblFundCode
        '
        Me.LblFundCode.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblFundCode.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleRight
        Me.LblFundCode.Location = New System.Drawing.Point(66, 35)
        Me.LblFundCode.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LblFundCode.Name = "LblFundCode"
        Me.LblFundCode.Size = New System.Drawing.Size(166, 22)
        Me.LblFundCode.TabIndex = 4
        Me.LblFundCode.Text = "Port. Fund Code:"
        '
        'BtnWithdraw
        '
        Me.BtnWithdraw.Appearance.Options.UseTextOptions = True
        Me.BtnWithdraw.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnWithdraw.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.BtnWithdraw.ImageOptions.ImageToTextIndent = 5
        Me.BtnWithdraw.ImageOptions.SvgImage = CType(resources.GetObject("BtnWithdraw.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BtnWithdraw.Location = New System.Drawing.Point(1158, 75)
        Me.BtnWithdraw.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BtnWithdraw.Name = "BtnWithdraw"
        Me.BtnWithdraw.Size = New System.Drawing.Size(165, 73)
        Me.BtnWithdraw.TabIndex = 4
        Me.BtnWithdraw.Text = "Save Withdrawal"
        '
        'GridHolding
        '
        Me.GridHolding.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridHolding.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GridHolding.Location = New System.Drawing.Point(0, 170)
        Me.GridHolding.MainView = Me.GvHolding
        Me.GridHolding.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GridHolding.Name = "GridHolding"
        Me.GridHolding.Size = New System.Drawing.Size(1341, 625)
        Me.GridHolding.TabIndex = 2
        Me.GridHolding.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GvHolding})
        '
        'GvHolding
        '
        Me.GvHolding.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvColqStockCode, Me.GvColStockName, Me.GvColUnitFaceValue, Me.GvColMarketValueFC, Me.GvColCostFC, Me.GvColNavPct, Me.GvColUnGnL, Me.GvColPriceCurr})
        Me.GvHolding.DetailHeight = 512
        GridFormatRule1.Column = Me.GvColUnGnL
        GridFormatRule1.ColumnApplyTo = Me.GvColUnGnL
        GridFormatRule1.Name = "Profit"
        FormatConditionRuleValue1.Appearance.ForeColor = System.Drawing.Color.Green
        FormatConditionRuleValue1.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Greater
        FormatConditionRuleValue1.Value1 = "0"
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule2.Column = Me.GvColUnGnL
        GridFormatRule2.ColumnApplyTo = Me.GvColUnGnL
        GridFormatRule2.Name = "Loss"
        FormatConditionRuleValue2.Appearance.ForeColor = System.Drawing.Color.Crimson
        FormatConditionRuleValue2.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue2.Value1 = "0"
        GridFormatRule2.Rule = FormatConditionRuleValue2
        Me.GvHolding.FormatRules.Add(GridFormatRule1)
        Me.GvHolding.FormatRules.Add(GridFormatRule2)
        Me.GvHolding.GridControl = Me.GridHolding
        Me.GvHolding.Name = "GvHolding"
        Me.GvHolding.OptionsSelection.CheckBoxSelectorColumnWidth = 45
        Me.GvHolding.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GvHolding.OptionsSelection.MultiSelect = True
        Me.GvHolding.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.GvHolding.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GvHolding.OptionsView.ShowFooter = True
        Me.GvHolding.OptionsView.ShowGroupPanel = False
        Me.GvHolding.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GvColNavPct, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'GvColqStockCode
        '
        Me.GvColqStockCode.Caption = "Stock Code"
        Me.GvColqStockCode.FieldName = "qStockCode"
        Me.GvColqStockCode.MinWidth = 30
        Me.GvColqStockCode.Name = "GvColqStockCode"
        Me.GvColqStockCode.OptionsColumn.AllowEdit = False
        Me.GvColqStockCode.Visible = True
        Me.GvColqStockCode.VisibleIndex = 1
        Me.GvColqStockCode.Width = 112
        '
        'GvColStockName
        '
        Me.GvColStockName.Caption = "Stock Name"
        Me.GvColStockName.FieldName = "StockName"
        Me.GvColStockName.MinWidth = 30
        Me.GvColStockName.Name = "GvColStockName"
        Me.GvColStockName.OptionsColumn.AllowEdit = False
        Me.GvColStockName.Visible = True
        Me.GvColStockName.VisibleIndex = 2
        Me.GvColStockName.Width = 112
        '
        'GvColUnitFaceValue
        '
        Me.GvColUnitFaceValue.AppearanceCell.Options.UseTextOptions = True
        Me.GvColUnitFaceValue.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColUnitFaceValue.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColUnitFaceValue.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColUnitFaceValue.Caption = "Unit Face Value"
        Me.GvColUnitFaceValue.DisplayFormat.FormatString = "{0:n}"
        Me.GvColUnitFaceValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColUnitFaceValue.FieldName = "UnitFaceValue"
        Me.GvColUnitFaceValue.MinWidth = 30
        Me.GvColUnitFaceValue.Name = "GvColUnitFaceValue"
        Me.GvColUnitFaceValue.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "UnitFaceValue", "{0:n}")})
        Me.GvColUnitFaceValue.Visible = True
        Me.GvColUnitFaceValue.VisibleIndex = 3
        Me.GvColUnitFaceValue.Width = 112
        '
        'GvColMarketValueFC
        '
        Me.GvColMarketValueFC.AppearanceCell.Options.UseTextOptions = True
        Me.GvColMarketValueFC.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColMarketValueFC.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColMarketValueFC.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColMarketValueFC.Caption = "Market Value FC"
        Me.GvColMarketValueFC.DisplayFormat.FormatString = "{0:n}"
        Me.GvColMarketValueFC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColMarketValueFC.FieldName = "MarketValueFC"
        Me.GvColMarketValueFC.MinWidth = 30
        Me.GvColMarketValueFC.Name = "GvColMarketValueFC"
        Me.GvColMarketValueFC.OptionsColumn.AllowEdit = False
        Me.GvColMarketValueFC.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MarketValueFC", "{0:n}")})
        Me.GvColMarketValueFC.Visible = True
        Me.GvColMarketValueFC.VisibleIndex = 4
        Me.GvColMarketValueFC.Width = 112
        '
        'GvColCostFC
        '
        Me.GvColCostFC.AppearanceCell.Options.UseTextOptions = True
        Me.GvColCostFC.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColCostFC.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColCostFC.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColCostFC.Caption = "Cost FC"
        Me.GvColCostFC.DisplayFormat.FormatString = "{0:n}"
        Me.GvColCostFC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColCostFC.FieldName = "CostFC"
        Me.GvColCostFC.MinWidth = 30
        Me.GvColCostFC.Name = "GvColCostFC"
        Me.GvColCostFC.OptionsColumn.AllowEdit = False
        Me.GvColCostFC.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CostFC", "{0:n}")})
        Me.GvColCostFC.Visible = True
        Me.GvColCostFC.VisibleIndex = 5
        Me.GvColCostFC.Width = 112
        '
        'GvColNavPct
        '
        Me.GvColNavPct.AppearanceCell.Options.UseTextOptions = True
        Me.GvColNavPct.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColNavPct.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColNavPct.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColNavPct.Caption = "NAV %"
        Me.GvColNavPct.DisplayFormat.FormatString = "f4"
        Me.GvColNavPct.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColNavPct.FieldName = "NavPct"
        Me.GvColNavPct.MinWidth = 30
        Me.GvColNavPct.Name = "GvColNavPct"
        Me.GvColNavPct.OptionsColumn.AllowEdit = False
        Me.GvColNavPct.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "NavPct", "{0:f4}")})
        Me.GvColNavPct.Visible = True
        Me.GvColNavPct.VisibleIndex = 6
        Me.GvColNavPct.Width = 112
        '
        'GvColPriceCurr
        '
        Me.GvColPriceCurr.Caption = "Price"
        Me.GvColPriceCurr.FieldName = "PriceCurr"
        Me.GvColPriceCurr.MinWidth = 30
        Me.GvColPriceCurr.Name = "GvColPriceCurr"
        Me.GvColPriceCurr.Width = 112
        '
        'RgWithdrawal
        '
        Me.RgWithdrawal.Enabled = False
        Me.RgWithdrawal.Location = New System.Drawing.Point(66, 70)
        Me.RgWithdrawal.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RgWithdrawal.Name = "RgWithdrawal"
        Me.RgWithdrawal.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("FULL", "Full Withdrawal"), New DevExpress.XtraEditors.Controls.RadioGroupItem("PARTIAL", "Partial Withdrawal")})
        Me.RgWithdrawal.Size = New System.Drawing.Size(426, 37)
        Me.RgWithdrawal.TabIndex = 2
        '
        'PnTop
        '
        Me.PnTop.Controls.Add(Me.TxtAmount)
        Me.PnTop.Controls.Add(Me.LblPartialAmount)
        Me.PnTop.Controls.Add(Me.BtnList)
        Me.PnTop.Controls.Add(Me.CmbFundCode)
        Me.PnTop.Controls.Add(Me.RgWithdrawal)
        Me.PnTop.Controls.Add(Me.BtnWithdraw)
        Me.PnTop.Controls.Add(Me.LblFundCode)
        Me.PnTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnTop.Location = New System.Drawing.Point(0, 0)
        Me.PnTop.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PnTop.Name = "PnTop"
        Me.PnTop.Size = New System.Drawing.Size(1341, 170)
        Me.PnTop.TabIndex = 9
        '
        'TxtAmount
        '
        Me.TxtAmount.Location = New System.Drawing.Point(267, 118)
        Me.TxtAmount.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtAmount.Name = "TxtAmount"
        Me.TxtAmount.Properties.Appearance.Options.UseTextOptions = True
        Me.TxtAmount.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TxtAmount.Properties.ReadOnly = True
        Me.TxtAmount.Size = New System.Drawing.Size(225, 26)
        Me.TxtAmount.TabIndex = 3
        '
        'LblPartialAmount
        '
        Me.LblPartialAmount.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblPartialAmount.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleRight
        Me.LblPartialAmount.Location = New System.Drawing.Point(66, 121)
        Me.LblPartialAmount.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LblPartialAmount.Name = "LblPartialAmount"
        Me.LblPartialAmount.Size = New System.Drawing.Size(166, 22)
        Me.LblPartialAmount.TabIndex = 6
        Me.LblPartialAmount.Text = "Withdrawal Amount:"
        '
        'BtnList
        '
        Me.BtnList.Appearance.Options.UseTextOptions = True
        Me.BtnList.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnList.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.BtnList.ImageOptions.ImageToTextIndent = 5
        Me.BtnList.ImageOptions.SvgImage = CType(resources.GetObject("BtnList.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BtnList.Location = New System.Drawing.Point(501, 34)
        Me.BtnList.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BtnList.Name = "BtnList"
        Me.BtnList.Size = New System.Drawing.Size(165, 73)
        Me.BtnList.TabIndex = 0
        Me.BtnList.Text = "Withdrawal List"
        '
        'DvpFund
        '
        Me.DvpFund.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'FormRSFundWithdrawal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1341, 795)
        Me.Controls.Add(Me.GridHolding)
        Me.Controls.Add(Me.PnTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.ShowIcon = False
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.Name = "FormRSFundWithdrawal"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Portfolio Fund Withdrawal"
        CType(Me.CmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridHolding, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GvHolding, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RgWithdrawal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnTop.ResumeLayout(False)
        CType(Me.TxtAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DvpFund, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents CmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnWithdraw As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridHolding As DevExpress.XtraGrid.GridControl
    Friend WithEvents GvHolding As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RgWithdrawal As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GvColqStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColUnitFaceValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColMarketValueFC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PnTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GvColStockName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColCostFC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColNavPct As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColUnGnL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DvpFund As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents GvColPriceCurr As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BtnList As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblPartialAmount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtAmount As DevExpress.XtraEditors.TextEdit
End Class
