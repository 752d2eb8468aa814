Partial Class UcUTFHomeIncomeDistEvent
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcUTFHomeIncomeDistEvent))
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Me.dtpGenExDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpGenExDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpGenExDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.dtpGenExDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpGenExDate.Size = New System.Drawing.Size(152, 26)
        ToolTipTitleItem10.Text = "Ex Date"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "Please Enter Ex Date"
        SuperToolTip10.Items.Add(ToolTipTitleItem10)
        SuperToolTip10.Items.Add(ToolTipItem10)
        Me.dtpGenExDate.SuperTip = SuperToolTip10
        Me.dtpGenExDate.TabIndex = 22
        '
        'xtpManualEvent
        '
        Me.xtpManualEvent.Controls.Add(Me.Panel6)
        Me.xtpManualEvent.Controls.Add(Me.PanelManualID)
        Me.xtpManualEvent.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.xtpManualEvent.Name = "xtpManualEvent"
        Me.xtpManualEvent.Size = New System.Drawing.Size(2305, 850)
        Me.xtpManualEvent.Text = "Manual Income Distribution"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.GroupControl2)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(0, 140)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(2305, 710)
        Me.Panel6.TabIndex = 5
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.gcIncDistManual)
        Me.GroupControl2.Controls.Add(Me.PanelControl2)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl2.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(2305, 710)
        Me.GroupControl2.TabIndex = 3
        Me.GroupControl2.Text = "Holding Details"
        '
        'gcIncDistManual
        '
        Me.gcIncDistManual.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcIncDistManual.Location = New System.Drawing.Point(2, 34)
        Me.gcIncDistManual.MainView = Me.gvIncDistManual
        Me.gcIncDistManual.Name = "gcIncDistManual"
        Me.gcIncDistManual.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.gccCmbFundCode, Me.cboDistMethod})
        Me.gcIncDistManual.Size = New System.Drawing.Size(2301, 589)
        Me.gcIncDistManual.TabIndex = 0
        Me.gcIncDistManual.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvIncDistManual})
        '
        'gvIncDistManual
        '
        Me.gvIncDistManual.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccFundCode, Me.gccTradeDate, Me.gccAccoDate, Me.gccPayDate, Me.gccDistMethod, Me.gccUnitsBF, Me.gccUnit, Me.gccGrossProceed, Me.gccTaxableInc, Me.gccLocTax, Me.gccForTax, Me.gccNonAllExp, Me.gccNonTaxIncome, Me.gccDE, Me.gccWTHTax, Me.gccNetProceed, Me.gccDistriPerUnit, Me.gccTranUnit, Me.gccNewUnitPrices, Me.gccWTHTaxFlag})
        Me.gvIncDistManual.DetailHeight = 415
        Me.gvIncDistManual.FixedLineWidth = 3
        Me.gvIncDistManual.GridControl = Me.gcIncDistManual
        Me.gvIncDistManual.LevelIndent = 0
        Me.gvIncDistManual.Name = "gvIncDistManual"
        Me.gvIncDistManual.OptionsEditForm.PopupEditFormWidth = 1200
        Me.gvIncDistManual.OptionsView.ColumnAutoWidth = False
        Me.gvIncDistManual.OptionsView.ShowFooter = True
        Me.gvIncDistManual.OptionsView.ShowGroupPanel = False
        Me.gvIncDistManual.PreviewIndent = 0
        '
        'gccFundCode
        '
        Me.gccFundCode.Caption = "Fund Code"
        Me.gccFundCode.ColumnEdit = Me.gccCmbFundCode
        Me.gccFundCode.FieldName = "qFundCode"
        Me.gccFundCode.MinWidth = 31
        Me.gccFundCode.Name = "gccFundCode"
        Me.gccFundCode.Visible = True
        Me.gccFundCode.VisibleIndex = 0
        Me.gccFundCode.Width = 180
        '
        'gccCmbFundCode
        '
        Me.gccCmbFundCode.AutoHeight = False
        Me.gccCmbFundCode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.gccCmbFundCode.DisplayMember = "qFundCode"
        Me.gccCmbFundCode.Name = "gccCmbFundCode"
        Me.gccCmbFundCode.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.gccCmbFundCode.ValueMember = "qFundCode"
        '
        'gccTradeDate
        '
        Me.gccTradeDate.Caption = "Trade Date"
        Me.gccTradeDate.FieldName = "TradeDate"
        Me.gccTradeDate.MinWidth = 30
        Me.gccTradeDate.Name = "gccTradeDate"
        Me.gccTradeDate.Visible = True
        Me.gccTradeDate.VisibleIndex = 1
        Me.gccTradeDate.Width = 112
        '
        'gccAccoDate
        '
        Me.gccAccoDate.Caption = "Accounting Date"
        Me.gccAccoDate.FieldName = "AccDate"
        Me.gccAccoDate.MinWidth = 15
        Me.gccAccoDate.Name = "gccAccoDate"
        Me.gccAccoDate.Visible = True
        Me.gccAccoDate.VisibleIndex = 2
        Me.gccAccoDate.Width = 135
        '
        'gccPayDate
        '
        Me.gccPayDate.Caption = "Pay Date"
        Me.gccPayDate.FieldName = "PayDate"
        Me.gccPayDate.MinWidth = 30
        Me.gccPayDate.Name = "gccPayDate"
        Me.gccPayDate.Visible = True
        Me.gccPayDate.VisibleIndex = 3
        Me.gccPayDate.Width = 112
        '
        'gccDistMethod
        '
        Me.gccDistMethod.Caption = "Dist. Method *"
        Me.gccDistMethod.ColumnEdit = Me.cboDistMethod
        Me.gccDistMethod.FieldName = "DistMethod"
        Me.gccDistMethod.MinWidth = 31
        Me.gccDistMethod.Name = "gccDistMethod"
        Me.gccDistMethod.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "DistMethod", "Total", ""), New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "DistMethod", "Event Detail")})
        Me.gccDistMethod.Visible = True
        Me.gccDistMethod.VisibleIndex = 4
        Me.gccDistMethod.Width = 120
        '
        'cboDistMethod
        '
        Me.cboDistMethod.AutoHeight = False
        Me.cboDistMethod.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cboDistMethod.Items.AddRange(New Object() {"R", "C"})
        Me.cboDistMethod.Name = "cboDistMethod"
        Me.cboDistMethod.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'gccUnitsBF
        '
        Me.gccUnitsBF.Caption = "Units BF"
        Me.gccUnitsBF.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccUnitsBF.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccUnitsBF.FieldName = "UnitsBF"
        Me.gccUnitsBF.MinWidth = 31
        Me.gccUnitsBF.Name = "gccUnitsBF"
        Me.gccUnitsBF.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "UnitsBF", "{0:n2}"), New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Max, "Event_UnitsBF", "{0:n2}")})
        Me.gccUnitsBF.Visible = True
        Me.gccUnitsBF.VisibleIndex = 5
        Me.gccUnitsBF.Width = 135
        '
        'gccUnit
        '
        Me.gccUnit.Caption = "Units"
        Me.gccUnit.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccUnit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccUnit.FieldName = "DistUnits"
        Me.gccUnit.MinWidth = 31
        Me.gccUnit.Name = "gccUnit"
        Me.gccUnit.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "DistUnits", "{0:n2}"), New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Max, "Event_DistUnits", "{0:n2}")})
        Me.gccUnit.Visible = True
        Me.gccUnit.VisibleIndex = 6
        Me.gccUnit.Width = 135
        '
        'gccGrossProceed
        '
        Me.gccGrossProceed.Caption = "Gross Proceed"
        Me.gccGrossProceed.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccGrossProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccGrossProceed.FieldName = "GrossProceed"
        Me.gccGrossProceed.MinWidth = 30
        Me.gccGrossProceed.Name = "gccGrossProceed"
        Me.gccGrossProceed.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "GrossProceed", "{0:n2}"), New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Max, "Event_GrossProceed", "{0:n2}")})
        Me.gccGrossProceed.Visible = True
        Me.gccGrossProceed.VisibleIndex = 7
        Me.gccGrossProceed.Width = 135
        '
        'gccTaxableInc
        '
        Me.gccTaxableInc.Caption = "Taxable Income"
        Me.gccTaxableInc.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccTaxableInc.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccTaxableInc.FieldName = "DistTaxableInc"
        Me.gccTaxableInc.MinWidth = 30
        Me.gccTaxableInc.Name = "gccTaxableInc"
        Me.gccTaxableInc.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "DistTaxableInc", "{0:n2}"), New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Max, "Event_DistTaxableInc", "{0:n2}")})
        Me.gccTaxableInc.Visible = True
        Me.gccTaxableInc.VisibleIndex = 8
        Me.gccTaxableInc.Width = 135
        '
        'gccLocTax
        '
        Me.gccLocTax.Caption = "Local Tax"
        Me.gccLocTax.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccLocTax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccLocTax.FieldName = "DistLocalTax"
        Me.gccLocTax.MinWidth = 30
        Me.gccLocTax.Name = "gccLocTax"
        Me.gccLocTax.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "DistLocalTax", "{0:n2}"), New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Max, "Event_DistLocalTax", "{0:n2}")})
        Me.gccLocTax.Visible = True
        Me.gccLocTax.VisibleIndex = 9
        Me.gccLocTax.Width = 127
        '
        'gccForTax
        '
        Me.gccForTax.Caption = "Foreign Tax"
        Me.gccForTax.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccForTax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccForTax.FieldName = "DistForeignTax"
        Me.gccForTax.MinWidth = 30
        Me.gccForTax.Name = "gccForTax"
        Me.gccForTax.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "DistForeignTax", "{0:n2}"), New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Max, "Event_DistForeignTax", "{0:n2}")})
        Me.gccForTax.Visible = True
        Me.gccForTax.VisibleIndex = 10
        Me.gccForTax.Width = 127
        '
        'gccNonAllExp
        '
        Me.gccNonAllExp.Caption = "Non-allowable Exp."
        Me.gccNonAllExp.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccNonAllExp.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccNonAllExp.FieldName = "DistNonAllowExp"
        Me.gccNonAllExp.MinWidth = 30
        Me.gccNonAllExp.Name = "gccNonAllExp"
        Me.gccNonAllExp.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "DistNonAllowExp", "{0:n2}"), New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Max, "Event_DistNonAllowExp", "{0:n2}")})
        Me.gccNonAllExp.Visible = True
        Me.gccNonAllExp.VisibleIndex = 11
        Me.gccNonAllExp.Width = 165
        '
        'gccNonTaxIncome
        '
        Me.gccNonTaxIncome.Caption = "Non-taxable Income"
        Me.gccNonTaxIncome.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccNonTaxIncome.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccNonTaxIncome.FieldName = "DistNonTaxableInc"
        Me.gccNonTaxIncome.MinWidth = 30
        Me.gccNonTaxIncome.Name = "gccNonTaxIncome"
        Me.gccNonTaxIncome.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "DistNonTaxableInc", "{0:n2}"), New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Max, "Event_DistNonTaxableInc", "{0:n2}")})
        Me.gccNonTaxIncome.Visible = True
        Me.gccNonTaxIncome.VisibleIndex = 12
        Me.gccNonTaxIncome.Width = 165
        '
        'gccDE
        '
        Me.gccDE.Caption = "Dividend Equalization"
        Me.gccDE.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccDE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccDE.FieldName = "DistDE"
        Me.gccDE.MinWidth = 30
        Me.gccDE.Name = "gccDE"
        Me.gccDE.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "DistDE", "{0:n2}"), New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Max, "Event_DistDE", "{0:n2}")})
        Me.gccDE.Visible = True
        Me.gccDE.VisibleIndex = 13
        Me.gccDE.Width = 165
        '
        'gccWTHTax
        '
        Me.gccWTHTax.Caption = "WTH Tax"
        Me.gccWTHTax.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccWTHTax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccWTHTax.FieldName = "DistWTHTax"
        Me.gccWTHTax.MinWidth = 30
        Me.gccWTHTax.Name = "gccWTHTax"
        Me.gccWTHTax.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "DistWTHTax", "{0:n2}"), New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Max, "Event_DistWTHTax", "{0:n2}")})
        Me.gccWTHTax.Visible = True
        Me.gccWTHTax.VisibleIndex = 14
        Me.gccWTHTax.Width = 127
        '
        'gccNetProceed
        '
        Me.gccNetProceed.Caption = "Net Proceed"
        Me.gccNetProceed.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccNetProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccNetProceed.FieldName = "NetProceed"
        Me.gccNetProceed.MinWidth = 30
        Me.gccNetProceed.Name = "gccNetProceed"
        Me.gccNetProceed.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "NetProceed", "{0:n2}"), New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Max, "Event_NetProceed", "{0:n2}")})
        Me.gccNetProceed.Visible = True
        Me.gccNetProceed.VisibleIndex = 15
        Me.gccNetProceed.Width = 135
        '
        'gccDistriPerUnit
        '
        Me.gccDistriPerUnit.Caption = "Distribution Per Unit"
        Me.gccDistriPerUnit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccDistriPerUnit.FieldName = "DistPerUnit"
        Me.gccDistriPerUnit.MinWidth = 30
        Me.gccDistriPerUnit.Name = "gccDistriPerUnit"
        Me.gccDistriPerUnit.Width = 150
        '
        'gccTranUnit
        '
        Me.gccTranUnit.Caption = "Reinvest Unit"
        Me.gccTranUnit.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccTranUnit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccTranUnit.FieldName = "TranUnit"
        Me.gccTranUnit.MinWidth = 30
        Me.gccTranUnit.Name = "gccTranUnit"
        Me.gccTranUnit.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TranUnit", "{0:n2}")})
        Me.gccTranUnit.Width = 127
        '
        'gccNewUnitPrices
        '
        Me.gccNewUnitPrices.Caption = "New Unit Price"
        Me.gccNewUnitPrices.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccNewUnitPrices.FieldName = "NewUnitPrice"
        Me.gccNewUnitPrices.MinWidth = 30
        Me.gccNewUnitPrices.Name = "gccNewUnitPrices"
        Me.gccNewUnitPrices.Width = 127
        '
        'gccWTHTaxFlag
        '
        Me.gccWTHTaxFlag.Caption = "WTH Tax Flag ^"
        Me.gccWTHTaxFlag.FieldName = "DistWTHTaxFlag"
        Me.gccWTHTaxFlag.MinWidth = 30
        Me.gccWTHTaxFlag.Name = "gccWTHTaxFlag"
        Me.gccWTHTaxFlag.Width = 112
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.LabelControl14)
        Me.PanelControl2.Controls.Add(Me.LabelControl4)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(2, 623)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(2301, 85)
        Me.PanelControl2.TabIndex = 44
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.ForeColor = System.Drawing.Color.SteelBlue
        Me.LabelControl14.Appearance.Options.UseForeColor = True
        Me.LabelControl14.Location = New System.Drawing.Point(15, 44)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(1333, 19)
        Me.LabelControl14.TabIndex = 42
        Me.LabelControl14.Text = "* Total is the summation of the column. Event detail shows the figure when the ev" & _
    "ent detail is saved. There is no checking between these two numbers, they only a" & _
    "ppeared for comparison."
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.ForeColor = System.Drawing.Color.SteelBlue
        Me.LabelControl4.Appearance.Options.UseForeColor = True
        Me.LabelControl4.Location = New System.Drawing.Point(15, 16)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(356, 19)
        Me.LabelControl4.TabIndex = 41
        Me.LabelControl4.Text = "* Distribution Method: R - Reinvestment; C - Cash"
        '
        'PanelManualID
        '
        Me.PanelManualID.Controls.Add(Me.GroupBox4)
        Me.PanelManualID.Controls.Add(Me.GroupBox3)
        Me.PanelManualID.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelManualID.Location = New System.Drawing.Point(0, 0)
        Me.PanelManualID.Name = "PanelManualID"
        Me.PanelManualID.Size = New System.Drawing.Size(2305, 140)
        Me.PanelManualID.TabIndex = 4
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.btnManualSave)
        Me.GroupBox4.Controls.Add(Me.btnManualGenerate)
        Me.GroupBox4.Controls.Add(Me.btnManualBatchUpload)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox4.Location = New System.Drawing.Point(1702, 0)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GroupBox4.Size = New System.Drawing.Size(603, 140)
        Me.GroupBox4.TabIndex = 32
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Process"
        '
        'btnManualSave
        '
        Me.btnManualSave.ImageOptions.Image = CType(resources.GetObject("btnManualSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnManualSave.Location = New System.Drawing.Point(386, 35)
        Me.btnManualSave.Margin = New System.Windows.Forms.Padding(4, 1, 4, 1)
        Me.btnManualSave.Name = "btnManualSave"
        Me.btnManualSave.Size = New System.Drawing.Size(165, 67)
        ToolTipTitleItem3.Text = "Save"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Click to Save Income Distribution"
        SuperToolTip4.Items.Add(ToolTipTitleItem3)
        SuperToolTip4.Items.Add(ToolTipItem3)
        Me.btnManualSave.SuperTip = SuperToolTip4
        Me.btnManualSave.TabIndex = 27
        Me.btnManualSave.Text = "Save"
        '
        'btnManualGenerate
        '
        Me.btnManualGenerate.ImageOptions.Image = My.Resources.Resources.Generate
        Me.btnManualGenerate.Location = New System.Drawing.Point(208, 35)
        Me.btnManualGenerate.Margin = New System.Windows.Forms.Padding(4, 1, 4, 1)
        Me.btnManualGenerate.Name = "btnManualGenerate"
        Me.btnManualGenerate.Size = New System.Drawing.Size(165, 67)
        ToolTipTitleItem4.Text = "Generate"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Click to Generate Income Distribution"
        SuperToolTip5.Items.Add(ToolTipTitleItem4)
        SuperToolTip5.Items.Add(ToolTipItem4)
        Me.btnManualGenerate.SuperTip = SuperToolTip5
        Me.btnManualGenerate.TabIndex = 26
        Me.btnManualGenerate.Text = "Generate"
        '
        'btnManualBatchUpload
        '
        Me.btnManualBatchUpload.ImageOptions.Image = My.Resources.Resources.Fendaren_Default
        Me.btnManualBatchUpload.Location = New System.Drawing.Point(32, 35)
        Me.btnManualBatchUpload.Margin = New System.Windows.Forms.Padding(4, 1, 4, 1)
        Me.btnManualBatchUpload.Name = "btnManualBatchUpload"
        Me.btnManualBatchUpload.Size = New System.Drawing.Size(165, 67)
        ToolTipTitleItem5.Text = "Batch Upload"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Click to select file to batch upload"
        SuperToolTip6.Items.Add(ToolTipTitleItem5)
        SuperToolTip6.Items.Add(ToolTipItem5)
        Me.btnManualBatchUpload.SuperTip = SuperToolTip6
        Me.btnManualBatchUpload.TabIndex = 25
        Me.btnManualBatchUpload.Text = "Batch Upload"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cmbManualStockCode)
        Me.GroupBox3.Controls.Add(Me.lblMExDate)
        Me.GroupBox3.Controls.Add(Me.dtpManualExDate)
        Me.GroupBox3.Controls.Add(Me.MemoStockName)
        Me.GroupBox3.Controls.Add(Me.cmbManualEventID)
        Me.GroupBox3.Controls.Add(Me.lblMStockName)
        Me.GroupBox3.Controls.Add(Me.lblMStockCode)
        Me.GroupBox3.Controls.Add(Me.lblMEventID)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox3.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GroupBox3.Size = New System.Drawing.Size(1702, 140)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Event Details"
        '
        'cmbManualStockCode
        '
        Me.cmbManualStockCode.Location = New System.Drawing.Point(159, 31)
        Me.cmbManualStockCode.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cmbManualStockCode.Name = "cmbManualStockCode"
        Me.cmbManualStockCode.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.cmbManualStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbManualStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbManualStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbManualStockCode.Properties.DropDownRows = 8
        Me.cmbManualStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbManualStockCode.Properties.HotTrackItems = False
        Me.cmbManualStockCode.Properties.NullText = ""
        Me.cmbManualStockCode.Properties.PopupWidth = 523
        Me.cmbManualStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbManualStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbManualStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbManualStockCode.Size = New System.Drawing.Size(219, 26)
        ToolTipTitleItem9.Text = "Event ID"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Please Enter Event ID or Press New Event"
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.cmbManualStockCode.SuperTip = SuperToolTip9
        Me.cmbManualStockCode.TabIndex = 1
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.DxValidationManual.SetValidationRule(Me.cmbManualStockCode, ConditionValidationRule5)
        '
        'lblMExDate
        '
        Me.lblMExDate.Location = New System.Drawing.Point(39, 69)
        Me.lblMExDate.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.lblMExDate.Name = "lblMExDate"
        Me.lblMExDate.Size = New System.Drawing.Size(54, 19)
        Me.lblMExDate.TabIndex = 34
        Me.lblMExDate.Text = "Ex Date"
        '
        'dtpManualExDate
        '
        Me.dtpManualExDate.EditValue = Nothing
        Me.dtpManualExDate.Location = New System.Drawing.Point(159, 64)
        Me.dtpManualExDate.Margin = New System.Windows.Forms.Padding(4, 1, 4, 1)
        Me.dtpManualExDate.Name = "dtpManualExDate"
        Me.dtpManualExDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpManualExDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpManualExDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.dtpManualExDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpManualExDate.Size = New System.Drawing.Size(219, 26)
        ToolTipTitleItem12.Text = "Ex Date"
        ToolTipItem12.LeftIndent = 6
        ToolTipItem12.Text = "Please Enter Ex Date"
        SuperToolTip12.Items.Add(ToolTipTitleItem12)
        SuperToolTip12.Items.Add(ToolTipItem12)
        Me.dtpManualExDate.SuperTip = SuperToolTip12
        Me.dtpManualExDate.TabIndex = 2
        '
        'MemoStockName
        '
        Me.MemoStockName.Enabled = False
        Me.MemoStockName.Location = New System.Drawing.Point(530, 32)
        Me.MemoStockName.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.MemoStockName.Name = "MemoStockName"
        Me.MemoStockName.Size = New System.Drawing.Size(384, 56)
        Me.MemoStockName.TabIndex = 32
        '
        'cmbManualEventID
        '
        Me.cmbManualEventID.Location = New System.Drawing.Point(159, 98)
        Me.cmbManualEventID.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cmbManualEventID.Name = "cmbManualEventID"
        Me.cmbManualEventID.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.cmbManualEventID.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbManualEventID.Properties.Appearance.Options.UseBackColor = True
        Me.cmbManualEventID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbManualEventID.Properties.DropDownRows = 8
        Me.cmbManualEventID.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbManualEventID.Properties.HotTrackItems = False
        Me.cmbManualEventID.Properties.NullText = ""
        Me.cmbManualEventID.Properties.PopupWidth = 523
        Me.cmbManualEventID.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbManualEventID.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbManualEventID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbManualEventID.Size = New System.Drawing.Size(219, 26)
        ToolTipTitleItem11.Text = "Event ID"
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = "Please Enter Event ID or Press New Event"
        SuperToolTip11.Items.Add(ToolTipTitleItem11)
        SuperToolTip11.Items.Add(ToolTipItem11)
        Me.cmbManualEventID.SuperTip = SuperToolTip11
        Me.cmbManualEventID.TabIndex = 3
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.DxValidationManual.SetValidationRule(Me.cmbManualEventID, ConditionValidationRule6)
        '
        'lblMStockName
        '
        Me.lblMStockName.Location = New System.Drawing.Point(408, 35)
        Me.lblMStockName.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.lblMStockName.Name = "lblMStockName"
        Me.lblMStockName.Size = New System.Drawing.Size(84, 19)
        Me.lblMStockName.TabIndex = 30
        Me.lblMStockName.Text = "Stock Name"
        '
        'lblMStockCode
        '
        Me.lblMStockCode.Location = New System.Drawing.Point(39, 35)
        Me.lblMStockCode.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.lblMStockCode.Name = "lblMStockCode"
        Me.lblMStockCode.Size = New System.Drawing.Size(79, 19)
        Me.lblMStockCode.TabIndex = 28
        Me.lblMStockCode.Text = "Stock Code"
        '
        'lblMEventID
        '
        Me.lblMEventID.Location = New System.Drawing.Point(39, 102)
        Me.lblMEventID.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.lblMEventID.Name = "lblMEventID"
        Me.lblMEventID.Size = New System.Drawing.Size(61, 19)
        Me.lblMEventID.TabIndex = 15
        Me.lblMEventID.Text = "Event ID"
        '
        'xtpDailyDistEvent
        '
        Me.xtpDailyDistEvent.Controls.Add(Me.GroupControl3)
        Me.xtpDailyDistEvent.Controls.Add(Me.PanelDailyIncDist)
        Me.xtpDailyDistEvent.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.xtpDailyDistEvent.Name = "xtpDailyDistEvent"
        Me.xtpDailyDistEvent.Size = New System.Drawing.Size(2305, 850)
        Me.xtpDailyDistEvent.Text = "Daily Income Distribution"
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.gcDailyIncDist)
        Me.GroupControl3.Controls.Add(Me.PanelControl1)
        Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl3.Location = New System.Drawing.Point(0, 187)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(2305, 663)
        Me.GroupControl3.TabIndex = 6
        Me.GroupControl3.Text = "Holding Details"
        '
        'gcDailyIncDist
        '
        Me.gcDailyIncDist.Dock = System.Windows.Forms.DockStyle.Fill
        GridLevelNode1.RelationName = "Level1"
        Me.gcDailyIncDist.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.gcDailyIncDist.Location = New System.Drawing.Point(2, 34)
        Me.gcDailyIncDist.MainView = Me.gvDailyIncDist
        Me.gcDailyIncDist.Name = "gcDailyIncDist"
        Me.gcDailyIncDist.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEdit1, Me.RepositoryItemComboBox1, Me.RepositoryItemCheckEdit1})
        Me.gcDailyIncDist.Size = New System.Drawing.Size(2301, 542)
        Me.gcDailyIncDist.TabIndex = 0
        Me.gcDailyIncDist.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvDailyIncDist})
        '
        'gvDailyIncDist
        '
        Me.gvDailyIncDist.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccDailySelect, Me.gccDailyStockCode, Me.gccDailyFundCode, Me.gccDailyExDate, Me.gccDailyDistMethod, Me.gccDailyUnits, Me.gccDailyTotalDistribution, Me.gccDailyDivEqual, Me.gccDailyTaxableIncome, Me.gccDailyLocalTax, Me.gccDailyForeignTax, Me.gccDailyNonAllowExp, Me.gccDailyNonTaxableInc, Me.gccDailyWTHTax, Me.gccDailyNetDistAmt, Me.gccDailyFundName, Me.gccDailyOriNetDistAmt})
        Me.gvDailyIncDist.DetailHeight = 415
        Me.gvDailyIncDist.FixedLineWidth = 3
        Me.gvDailyIncDist.GridControl = Me.gcDailyIncDist
        Me.gvDailyIncDist.LevelIndent = 0
        Me.gvDailyIncDist.Name = "gvDailyIncDist"
        Me.gvDailyIncDist.OptionsEditForm.PopupEditFormWidth = 1200
        Me.gvDailyIncDist.OptionsView.ColumnAutoWidth = False
        Me.gvDailyIncDist.OptionsView.ShowFooter = True
        Me.gvDailyIncDist.OptionsView.ShowGroupPanel = False
        Me.gvDailyIncDist.PreviewIndent = 0
        '
        'gccDailySelect
        '
        Me.gccDailySelect.Caption = "Select"
        Me.gccDailySelect.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.gccDailySelect.FieldName = "Select"
        Me.gccDailySelect.MinWidth = 30
        Me.gccDailySelect.Name = "gccDailySelect"
        Me.gccDailySelect.Visible = True
        Me.gccDailySelect.VisibleIndex = 0
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'gccDailyStockCode
        '
        Me.gccDailyStockCode.Caption = "Stock Code"
        Me.gccDailyStockCode.FieldName = "qStockCode"
        Me.gccDailyStockCode.MinWidth = 30
        Me.gccDailyStockCode.Name = "gccDailyStockCode"
        Me.gccDailyStockCode.OptionsColumn.AllowEdit = False
        Me.gccDailyStockCode.OptionsColumn.ReadOnly = True
        Me.gccDailyStockCode.Width = 112
        '
        'gccDailyFundCode
        '
        Me.gccDailyFundCode.Caption = "Fund Code"
        Me.gccDailyFundCode.FieldName = "qFundCode"
        Me.gccDailyFundCode.MinWidth = 31
        Me.gccDailyFundCode.Name = "gccDailyFundCode"
        Me.gccDailyFundCode.OptionsColumn.AllowEdit = False
        Me.gccDailyFundCode.OptionsColumn.ReadOnly = True
        Me.gccDailyFundCode.Visible = True
        Me.gccDailyFundCode.VisibleIndex = 2
        Me.gccDailyFundCode.Width = 117
        '
        'gccDailyExDate
        '
        Me.gccDailyExDate.Caption = "Ex Date"
        Me.gccDailyExDate.FieldName = "ExDate"
        Me.gccDailyExDate.MinWidth = 30
        Me.gccDailyExDate.Name = "gccDailyExDate"
        Me.gccDailyExDate.OptionsColumn.AllowEdit = False
        Me.gccDailyExDate.OptionsColumn.ReadOnly = True
        Me.gccDailyExDate.Visible = True
        Me.gccDailyExDate.VisibleIndex = 1
        Me.gccDailyExDate.Width = 112
        '
        'gccDailyDistMethod
        '
        Me.gccDailyDistMethod.Caption = "Dist. Method *"
        Me.gccDailyDistMethod.ColumnEdit = Me.RepositoryItemComboBox1
        Me.gccDailyDistMethod.FieldName = "DistMethod"
        Me.gccDailyDistMethod.MinWidth = 31
        Me.gccDailyDistMethod.Name = "gccDailyDistMethod"
        Me.gccDailyDistMethod.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "DistMethod", "Total", "")})
        Me.gccDailyDistMethod.Visible = True
        Me.gccDailyDistMethod.VisibleIndex = 4
        Me.gccDailyDistMethod.Width = 120
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AutoHeight = False
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.RepositoryItemComboBox1.Items.AddRange(New Object() {"R", "C"})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        Me.RepositoryItemComboBox1.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'gccDailyUnits
        '
        Me.gccDailyUnits.Caption = "Units"
        Me.gccDailyUnits.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccDailyUnits.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccDailyUnits.FieldName = "Units"
        Me.gccDailyUnits.MinWidth = 31
        Me.gccDailyUnits.Name = "gccDailyUnits"
        Me.gccDailyUnits.OptionsColumn.AllowEdit = False
        Me.gccDailyUnits.OptionsColumn.ReadOnly = True
        Me.gccDailyUnits.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Units", "{0:n2}")})
        Me.gccDailyUnits.Visible = True
        Me.gccDailyUnits.VisibleIndex = 5
        Me.gccDailyUnits.Width = 135
        '
        'gccDailyTotalDistribution
        '
        Me.gccDailyTotalDistribution.Caption = "Total Distribution"
        Me.gccDailyTotalDistribution.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccDailyTotalDistribution.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccDailyTotalDistribution.FieldName = "TotalDistribution"
        Me.gccDailyTotalDistribution.MinWidth = 30
        Me.gccDailyTotalDistribution.Name = "gccDailyTotalDistribution"
        Me.gccDailyTotalDistribution.OptionsColumn.AllowEdit = False
        Me.gccDailyTotalDistribution.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TotalDistribution", "{0:n2}")})
        Me.gccDailyTotalDistribution.Visible = True
        Me.gccDailyTotalDistribution.VisibleIndex = 6
        Me.gccDailyTotalDistribution.Width = 135
        '
        'gccDailyDivEqual
        '
        Me.gccDailyDivEqual.Caption = "Dividend Equalization"
        Me.gccDailyDivEqual.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccDailyDivEqual.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccDailyDivEqual.FieldName = "DividendEqualization"
        Me.gccDailyDivEqual.MinWidth = 30
        Me.gccDailyDivEqual.Name = "gccDailyDivEqual"
        Me.gccDailyDivEqual.OptionsColumn.AllowEdit = False
        Me.gccDailyDivEqual.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "DividendEqualization", "{0:n2}")})
        Me.gccDailyDivEqual.Visible = True
        Me.gccDailyDivEqual.VisibleIndex = 7
        Me.gccDailyDivEqual.Width = 165
        '
        'gccDailyTaxableIncome
        '
        Me.gccDailyTaxableIncome.Caption = "Taxable Income"
        Me.gccDailyTaxableIncome.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccDailyTaxableIncome.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccDailyTaxableIncome.FieldName = "TaxableIncome"
        Me.gccDailyTaxableIncome.MinWidth = 30
        Me.gccDailyTaxableIncome.Name = "gccDailyTaxableIncome"
        Me.gccDailyTaxableIncome.OptionsColumn.AllowEdit = False
        Me.gccDailyTaxableIncome.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TaxableIncome", "{0:n2}")})
        Me.gccDailyTaxableIncome.Visible = True
        Me.gccDailyTaxableIncome.VisibleIndex = 8
        Me.gccDailyTaxableIncome.Width = 135
        '
        'gccDailyLocalTax
        '
        Me.gccDailyLocalTax.Caption = "Local Taxation"
        Me.gccDailyLocalTax.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccDailyLocalTax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccDailyLocalTax.FieldName = "LocalTaxation"
        Me.gccDailyLocalTax.MinWidth = 30
        Me.gccDailyLocalTax.Name = "gccDailyLocalTax"
        Me.gccDailyLocalTax.OptionsColumn.AllowEdit = False
        Me.gccDailyLocalTax.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "LocalTaxation", "{0:n2}")})
        Me.gccDailyLocalTax.Visible = True
        Me.gccDailyLocalTax.VisibleIndex = 9
        Me.gccDailyLocalTax.Width = 127
        '
        'gccDailyForeignTax
        '
        Me.gccDailyForeignTax.Caption = "Foreign Taxation"
        Me.gccDailyForeignTax.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccDailyForeignTax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccDailyForeignTax.FieldName = "ForeignTaxation"
        Me.gccDailyForeignTax.MinWidth = 30
        Me.gccDailyForeignTax.Name = "gccDailyForeignTax"
        Me.gccDailyForeignTax.OptionsColumn.AllowEdit = False
        Me.gccDailyForeignTax.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ForeignTaxation", "{0:n2}")})
        Me.gccDailyForeignTax.Visible = True
        Me.gccDailyForeignTax.VisibleIndex = 10
        Me.gccDailyForeignTax.Width = 127
        '
        'gccDailyNonAllowExp
        '
        Me.gccDailyNonAllowExp.Caption = "Non-Allowable Exp."
        Me.gccDailyNonAllowExp.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccDailyNonAllowExp.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccDailyNonAllowExp.FieldName = "NonAllowableExp"
        Me.gccDailyNonAllowExp.MinWidth = 30
        Me.gccDailyNonAllowExp.Name = "gccDailyNonAllowExp"
        Me.gccDailyNonAllowExp.OptionsColumn.AllowEdit = False
        Me.gccDailyNonAllowExp.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "NonAllowableExp", "{0:n2}")})
        Me.gccDailyNonAllowExp.Visible = True
        Me.gccDailyNonAllowExp.VisibleIndex = 11
        Me.gccDailyNonAllowExp.Width = 165
        '
        'gccDailyNonTaxableInc
        '
        Me.gccDailyNonTaxableInc.Caption = "Non-Taxable Income"
        Me.gccDailyNonTaxableInc.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccDailyNonTaxableInc.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccDailyNonTaxableInc.FieldName = "NonTaxableInc"
        Me.gccDailyNonTaxableInc.MinWidth = 30
        Me.gccDailyNonTaxableInc.Name = "gccDailyNonTaxableInc"
        Me.gccDailyNonTaxableInc.OptionsColumn.AllowEdit = False
        Me.gccDailyNonTaxableInc.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "NonTaxableInc", "{0:n2}")})
        Me.gccDailyNonTaxableInc.Visible = True
        Me.gccDailyNonTaxableInc.VisibleIndex = 12
        Me.gccDailyNonTaxableInc.Width = 165
        '
        'gccDailyWTHTax
        '
        Me.gccDailyWTHTax.Caption = "WTH Tax"
        Me.gccDailyWTHTax.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccDailyWTHTax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccDailyWTHTax.FieldName = "WTHTaxAmt"
        Me.gccDailyWTHTax.MinWidth = 30
        Me.gccDailyWTHTax.Name = "gccDailyWTHTax"
        Me.gccDailyWTHTax.OptionsColumn.AllowEdit = False
        Me.gccDailyWTHTax.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "WTHTaxAmt", "{0:n2}")})
        Me.gccDailyWTHTax.Visible = True
        Me.gccDailyWTHTax.VisibleIndex = 13
        Me.gccDailyWTHTax.Width = 127
        '
        'gccDailyNetDistAmt
        '
        Me.gccDailyNetDistAmt.Caption = "Net Distribution Amt."
        Me.gccDailyNetDistAmt.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccDailyNetDistAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccDailyNetDistAmt.FieldName = "NetDistAmount"
        Me.gccDailyNetDistAmt.MinWidth = 30
        Me.gccDailyNetDistAmt.Name = "gccDailyNetDistAmt"
        Me.gccDailyNetDistAmt.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "NetDistAmount", "{0:n2}")})
        Me.gccDailyNetDistAmt.Visible = True
        Me.gccDailyNetDistAmt.VisibleIndex = 14
        Me.gccDailyNetDistAmt.Width = 135
        '
        'gccDailyFundName
        '
        Me.gccDailyFundName.Caption = "Fund Name"
        Me.gccDailyFundName.FieldName = "FundName"
        Me.gccDailyFundName.MinWidth = 30
        Me.gccDailyFundName.Name = "gccDailyFundName"
        Me.gccDailyFundName.OptionsColumn.AllowEdit = False
        Me.gccDailyFundName.OptionsColumn.ReadOnly = True
        Me.gccDailyFundName.Visible = True
        Me.gccDailyFundName.VisibleIndex = 3
        Me.gccDailyFundName.Width = 388
        '
        'gccDailyOriNetDistAmt
        '
        Me.gccDailyOriNetDistAmt.Caption = "Original Net Distribution Amt."
        Me.gccDailyOriNetDistAmt.FieldName = "OriNetDistAmount"
        Me.gccDailyOriNetDistAmt.MinWidth = 30
        Me.gccDailyOriNetDistAmt.Name = "gccDailyOriNetDistAmt"
        Me.gccDailyOriNetDistAmt.Width = 112
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.RepositoryItemLookUpEdit1.DisplayMember = "qFundCode"
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.RepositoryItemLookUpEdit1.ValueMember = "qFundCode"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.LabelControl20)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(2, 576)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(2301, 85)
        Me.PanelControl1.TabIndex = 44
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.ForeColor = System.Drawing.Color.SteelBlue
        Me.LabelControl20.Appearance.Options.UseForeColor = True
        Me.LabelControl20.Location = New System.Drawing.Point(15, 16)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(356, 19)
        Me.LabelControl20.TabIndex = 41
        Me.LabelControl20.Text = "* Distribution Method: R - Reinvestment; C - Cash"
        '
        'PanelDailyIncDist
        '
        Me.PanelDailyIncDist.Controls.Add(Me.GroupBox5)
        Me.PanelDailyIncDist.Controls.Add(Me.grpDailyIncDistDetails)
        Me.PanelDailyIncDist.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelDailyIncDist.Location = New System.Drawing.Point(0, 0)
        Me.PanelDailyIncDist.Name = "PanelDailyIncDist"
        Me.PanelDailyIncDist.Size = New System.Drawing.Size(2305, 187)
        Me.PanelDailyIncDist.TabIndex = 5
    End Sub

End Class
