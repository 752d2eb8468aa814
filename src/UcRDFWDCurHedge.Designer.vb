<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRDFWDCurHedge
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
        Me.components = New System.ComponentModel.Container()
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule3 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue3 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule4 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue4 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule5 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue5 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule6 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue6 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule7 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue7 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.gccSelect = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccCrossCur = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccCrossCurPair = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.cmbCurrPair = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.gccCrossFwdRefPrice = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccHedgeRatio = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccMinHedgeRatio = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccCurrencyPair = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.grpCurHedge = New DevExpress.XtraEditors.GroupControl()
        Me.gcCurHedge = New DevExpress.XtraGrid.GridControl()
        Me.gvCurHedge = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.gbFund = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gccFundCode = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccFundName = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccFundCurrency = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gbHolData = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gccStockCurrency = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccMVSC = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gbFwdData = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gccHedgeCurrency = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccHedgeCover = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccMaxHedgeRatio = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccHedgeNeeded = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gbOrder = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gccTargetRatio = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.calcPercentage = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.gccTradeDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.dtpDate = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.gccMaturityDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccCP = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.cmbCPCode = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.gccOrderAmount = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccFwdRefPrice = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.grpFilter = New DevExpress.XtraEditors.GroupControl()
        Me.cmbRoundOption = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblRoundOption = New DevExpress.XtraEditors.LabelControl()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSetTargetRatio = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.chkAll = New DevExpress.XtraEditors.CheckEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnClear = New DevExpress.XtraEditors.SimpleButton()
        Me.lblRemarks = New DevExpress.XtraEditors.LabelControl()
        Me.btnSaveOrder = New DevExpress.XtraEditors.SimpleButton()
        Me.dvpCurHedge = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.cmbCurrPair, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpCurHedge, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpCurHedge.SuspendLayout()
        CType(Me.gcCurHedge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvCurHedge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcPercentage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDate.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCPCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFilter.SuspendLayout()
        CType(Me.cmbRoundOption.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAll.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.dvpCurHedge, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gccSelect
        '
        Me.gccSelect.Caption = "gccSelect"
        Me.gccSelect.FieldName = "Select"
        Me.gccSelect.MinWidth = 23
        Me.gccSelect.Name = "gccSelect"
        Me.gccSelect.Visible = True
        Me.gccSelect.Width = 87
        '
        'gccCrossCur
        '
        Me.gccCrossCur.Caption = "gccCrossCur"
        Me.gccCrossCur.FieldName = "CrossCur"
        Me.gccCrossCur.MinWidth = 23
        Me.gccCrossCur.Name = "gccCrossCur"
        Me.gccCrossCur.Width = 87
        '
        'gccCrossCurPair
        '
        Me.gccCrossCurPair.Caption = "gccCrossCurPair"
        Me.gccCrossCurPair.ColumnEdit = Me.cmbCurrPair
        Me.gccCrossCurPair.FieldName = "CrossCurrencyPair"
        Me.gccCrossCurPair.MinWidth = 23
        Me.gccCrossCurPair.Name = "gccCrossCurPair"
        Me.gccCrossCurPair.Visible = True
        Me.gccCrossCurPair.Width = 87
        '
        'cmbCurrPair
        '
        Me.cmbCurrPair.AutoHeight = False
        Me.cmbCurrPair.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)})
        Me.cmbCurrPair.Name = "cmbCurrPair"
        '
        'gccCrossFwdRefPrice
        '
        Me.gccCrossFwdRefPrice.Caption = "gccCrossFwdRefPrice"
        Me.gccCrossFwdRefPrice.FieldName = "CrossFwdRefPrice"
        Me.gccCrossFwdRefPrice.MinWidth = 23
        Me.gccCrossFwdRefPrice.Name = "gccCrossFwdRefPrice"
        Me.gccCrossFwdRefPrice.Visible = True
        Me.gccCrossFwdRefPrice.Width = 87
        '
        'gccHedgeRatio
        '
        Me.gccHedgeRatio.Caption = "gccHedgeRatio"
        Me.gccHedgeRatio.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        Me.gccHedgeRatio.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccHedgeRatio.FieldName = "HedgeRatio"
        Me.gccHedgeRatio.MinWidth = 23
        Me.gccHedgeRatio.Name = "gccHedgeRatio"
        Me.gccHedgeRatio.OptionsColumn.AllowEdit = False
        Me.gccHedgeRatio.OptionsColumn.ReadOnly = True
        Me.gccHedgeRatio.Visible = True
        Me.gccHedgeRatio.Width = 87
        '
        'gccMinHedgeRatio
        '
        Me.gccMinHedgeRatio.Caption = "gccMinHedgeRatio"
        Me.gccMinHedgeRatio.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        Me.gccMinHedgeRatio.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccMinHedgeRatio.FieldName = "MinHedgeRatio"
        Me.gccMinHedgeRatio.MinWidth = 23
        Me.gccMinHedgeRatio.Name = "gccMinHedgeRatio"
        Me.gccMinHedgeRatio.OptionsColumn.AllowEdit = False
        Me.gccMinHedgeRatio.OptionsColumn.ReadOnly = True
        Me.gccMinHedgeRatio.Visible = True
        Me.gccMinHedgeRatio.Width = 87
        '
        'gccCurrencyPair
        '
        Me.gccCurrencyPair.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccCurrencyPair.AppearanceCell.Options.UseBackColor = True
        Me.gccCurrencyPair.Caption = "gccCurrencyPair"
        Me.gccCurrencyPair.ColumnEdit = Me.cmbCurrPair
        Me.gccCurrencyPair.FieldName = "qCurrencyPair"
        Me.gccCurrencyPair.MinWidth = 23
        Me.gccCurrencyPair.Name = "gccCurrencyPair"
        Me.gccCurrencyPair.Visible = True
        Me.gccCurrencyPair.Width = 87
        '
        'grpCurHedge
        '
        Me.grpCurHedge.Controls.Add(Me.gcCurHedge)
        Me.grpCurHedge.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpCurHedge.Location = New System.Drawing.Point(0, 106)
        Me.grpCurHedge.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpCurHedge.Name = "grpCurHedge"
        Me.grpCurHedge.Size = New System.Drawing.Size(864, 406)
        Me.grpCurHedge.TabIndex = 5
        Me.grpCurHedge.Text = "grpCurHedge"
        '
        'gcCurHedge
        '
        Me.gcCurHedge.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcCurHedge.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcCurHedge.Location = New System.Drawing.Point(2, 28)
        Me.gcCurHedge.MainView = Me.gvCurHedge
        Me.gcCurHedge.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcCurHedge.Name = "gcCurHedge"
        Me.gcCurHedge.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.dtpDate, Me.cmbCPCode, Me.calcPercentage, Me.cmbCurrPair})
        Me.gcCurHedge.Size = New System.Drawing.Size(860, 376)
        Me.gcCurHedge.TabIndex = 6
        Me.gcCurHedge.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvCurHedge})
        '
        'gvCurHedge
        '
        Me.gvCurHedge.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.gbFund, Me.gbHolData, Me.gbFwdData, Me.gbOrder})
        Me.gvCurHedge.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.gccFundCode, Me.gccFundCurrency, Me.gccHedgeRatio, Me.gccStockCurrency, Me.gccMVSC, Me.gccHedgeCurrency, Me.gccHedgeCover, Me.gccHedgeNeeded, Me.gccCurrencyPair, Me.gccFundName, Me.gccOrderAmount, Me.gccCP, Me.gccMaturityDate, Me.gccFwdRefPrice, Me.gccTradeDate, Me.gccSelect, Me.gccTargetRatio, Me.gccMinHedgeRatio, Me.gccMaxHedgeRatio, Me.gccCrossCurPair, Me.gccCrossFwdRefPrice, Me.gccCrossCur})
        Me.gvCurHedge.DetailHeight = 431
        GridFormatRule1.ApplyToRow = True
        GridFormatRule1.Column = Me.gccSelect
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = True
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule1.StopIfTrue = True
        GridFormatRule2.Column = Me.gccCrossCur
        GridFormatRule2.ColumnApplyTo = Me.gccCrossCurPair
        GridFormatRule2.Name = "Format1"
        FormatConditionRuleValue2.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        FormatConditionRuleValue2.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue2.Value1 = True
        GridFormatRule2.Rule = FormatConditionRuleValue2
        GridFormatRule3.Column = Me.gccCrossCur
        GridFormatRule3.ColumnApplyTo = Me.gccCrossFwdRefPrice
        GridFormatRule3.Name = "Format2"
        FormatConditionRuleValue3.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        FormatConditionRuleValue3.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue3.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue3.Value1 = True
        GridFormatRule3.Rule = FormatConditionRuleValue3
        GridFormatRule4.Column = Me.gccCrossCur
        GridFormatRule4.ColumnApplyTo = Me.gccCrossCurPair
        GridFormatRule4.Name = "Format3"
        FormatConditionRuleValue4.Appearance.BackColor = System.Drawing.Color.LightGray
        FormatConditionRuleValue4.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue4.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue4.Value1 = False
        GridFormatRule4.Rule = FormatConditionRuleValue4
        GridFormatRule5.Column = Me.gccCrossCur
        GridFormatRule5.ColumnApplyTo = Me.gccCrossFwdRefPrice
        GridFormatRule5.Name = "Format4"
        FormatConditionRuleValue5.Appearance.BackColor = System.Drawing.Color.LightGray
        FormatConditionRuleValue5.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue5.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue5.Value1 = False
        GridFormatRule5.Rule = FormatConditionRuleValue5
        GridFormatRule6.Column = Me.gccHedgeRatio
        GridFormatRule6.ColumnApplyTo = Me.gccMinHedgeRatio
        GridFormatRule6.Name = "Format5"
        FormatConditionRuleValue6.Appearance.BackColor = System.Drawing.Color.Red
        FormatConditionRuleValue6.Appearance.ForeColor = System.Drawing.Color.White
        FormatConditionRuleValue6.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue6.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue6.Condition = DevExpress.XtraEditors.FormatCondition.Expression
        FormatConditionRuleValue6.Expression = "[HedgeRatio] < [MinHedgeRatio]"
        GridFormatRule6.Rule = FormatConditionRuleValue6
        GridFormatRule7.Column = Me.gccHedgeRatio
        GridFormatRule7.ColumnApplyTo = Me.gccHedgeRatio
        GridFormatRule7.Name = "Format6"
        FormatConditionRuleValue7.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue7.Appearance.Options.UseFont = True
        FormatConditionRuleValue7.Condition = DevExpress.XtraEditors.FormatCondition.Expression
        FormatConditionRuleValue7.Expression = "[HedgeRatio] < [MinHedgeRatio]"
        GridFormatRule7.Rule = FormatConditionRuleValue7
        Me.gvCurHedge.FormatRules.Add(GridFormatRule1)
        Me.gvCurHedge.FormatRules.Add(GridFormatRule2)
        Me.gvCurHedge.FormatRules.Add(GridFormatRule3)
        Me.gvCurHedge.FormatRules.Add(GridFormatRule4)
        Me.gvCurHedge.FormatRules.Add(GridFormatRule5)
        Me.gvCurHedge.FormatRules.Add(GridFormatRule6)
        Me.gvCurHedge.FormatRules.Add(GridFormatRule7)
        Me.gvCurHedge.GridControl = Me.gcCurHedge
        Me.gvCurHedge.GroupCount = 1
        Me.gvCurHedge.Name = "gvCurHedge"
        Me.gvCurHedge.OptionsView.ColumnAutoWidth = False
        Me.gvCurHedge.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gccFundCode, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'gbFund
        '
        Me.gbFund.AppearanceHeader.Options.UseTextOptions = True
        Me.gbFund.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gbFund.Caption = "gbFund"
        Me.gbFund.Columns.Add(Me.gccFundCode)
        Me.gbFund.Columns.Add(Me.gccSelect)
        Me.gbFund.Columns.Add(Me.gccFundName)
        Me.gbFund.Columns.Add(Me.gccFundCurrency)
        Me.gbFund.MinWidth = 12
        Me.gbFund.Name = "gbFund"
        Me.gbFund.OptionsBand.AllowMove = False
        Me.gbFund.VisibleIndex = 0
        Me.gbFund.Width = 261
        '
        'gccFundCode
        '
        Me.gccFundCode.Caption = "gccFundCode"
        Me.gccFundCode.FieldName = "qFundCode"
        Me.gccFundCode.MinWidth = 23
        Me.gccFundCode.Name = "gccFundCode"
        Me.gccFundCode.Width = 87
        '
        'gccFundName
        '
        Me.gccFundName.Caption = "gccFundName"
        Me.gccFundName.FieldName = "FundName"
        Me.gccFundName.MinWidth = 23
        Me.gccFundName.Name = "gccFundName"
        Me.gccFundName.OptionsColumn.AllowEdit = False
        Me.gccFundName.OptionsColumn.ReadOnly = True
        Me.gccFundName.Visible = True
        Me.gccFundName.Width = 87
        '
        'gccFundCurrency
        '
        Me.gccFundCurrency.AppearanceCell.Options.UseTextOptions = True
        Me.gccFundCurrency.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccFundCurrency.Caption = "gccFundCurrency"
        Me.gccFundCurrency.FieldName = "FundCurrency"
        Me.gccFundCurrency.MinWidth = 23
        Me.gccFundCurrency.Name = "gccFundCurrency"
        Me.gccFundCurrency.OptionsColumn.AllowEdit = False
        Me.gccFundCurrency.OptionsColumn.ReadOnly = True
        Me.gccFundCurrency.Visible = True
        Me.gccFundCurrency.Width = 87
        '
        'gbHolData
        '
        Me.gbHolData.AppearanceHeader.Options.UseTextOptions = True
        Me.gbHolData.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gbHolData.Caption = "gbHolData"
        Me.gbHolData.Columns.Add(Me.gccHedgeRatio)
        Me.gbHolData.Columns.Add(Me.gccStockCurrency)
        Me.gbHolData.Columns.Add(Me.gccMVSC)
        Me.gbHolData.MinWidth = 12
        Me.gbHolData.Name = "gbHolData"
        Me.gbHolData.OptionsBand.AllowMove = False
        Me.gbHolData.VisibleIndex = 1
        Me.gbHolData.Width = 261
        '
        'gccStockCurrency
        '
        Me.gccStockCurrency.AppearanceCell.Options.UseTextOptions = True
        Me.gccStockCurrency.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccStockCurrency.Caption = "gccStockCurrency"
        Me.gccStockCurrency.FieldName = "StockCurrency"
        Me.gccStockCurrency.MinWidth = 23
        Me.gccStockCurrency.Name = "gccStockCurrency"
        Me.gccStockCurrency.OptionsColumn.AllowEdit = False
        Me.gccStockCurrency.OptionsColumn.ReadOnly = True
        Me.gccStockCurrency.Visible = True
        Me.gccStockCurrency.Width = 87
        '
        'gccMVSC
        '
        Me.gccMVSC.Caption = "gccMVSC"
        Me.gccMVSC.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccMVSC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccMVSC.FieldName = "MVSC"
        Me.gccMVSC.MinWidth = 23
        Me.gccMVSC.Name = "gccMVSC"
        Me.gccMVSC.OptionsColumn.AllowEdit = False
        Me.gccMVSC.OptionsColumn.ReadOnly = True
        Me.gccMVSC.Visible = True
        Me.gccMVSC.Width = 87
        '
        'gbFwdData
        '
        Me.gbFwdData.AppearanceHeader.Options.UseTextOptions = True
        Me.gbFwdData.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gbFwdData.Caption = "gbFwdData"
        Me.gbFwdData.Columns.Add(Me.gccHedgeCurrency)
        Me.gbFwdData.Columns.Add(Me.gccCrossCur)
        Me.gbFwdData.Columns.Add(Me.gccHedgeCover)
        Me.gbFwdData.Columns.Add(Me.gccMinHedgeRatio)
        Me.gbFwdData.Columns.Add(Me.gccMaxHedgeRatio)
        Me.gbFwdData.Columns.Add(Me.gccHedgeNeeded)
        Me.gbFwdData.MinWidth = 12
        Me.gbFwdData.Name = "gbFwdData"
        Me.gbFwdData.OptionsBand.AllowMove = False
        Me.gbFwdData.VisibleIndex = 2
        Me.gbFwdData.Width = 435
        '
        'gccHedgeCurrency
        '
        Me.gccHedgeCurrency.AppearanceCell.Options.UseTextOptions = True
        Me.gccHedgeCurrency.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccHedgeCurrency.Caption = "gccHedgeCurrency"
        Me.gccHedgeCurrency.FieldName = "HedgeCurrency"
        Me.gccHedgeCurrency.MinWidth = 23
        Me.gccHedgeCurrency.Name = "gccHedgeCurrency"
        Me.gccHedgeCurrency.OptionsColumn.AllowEdit = False
        Me.gccHedgeCurrency.OptionsColumn.ReadOnly = True
        Me.gccHedgeCurrency.Visible = True
        Me.gccHedgeCurrency.Width = 87
        '
        'gccHedgeCover
        '
        Me.gccHedgeCover.Caption = "gccHedgeCover"
        Me.gccHedgeCover.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccHedgeCover.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccHedgeCover.FieldName = "HedgeCover"
        Me.gccHedgeCover.MinWidth = 23
        Me.gccHedgeCover.Name = "gccHedgeCover"
        Me.gccHedgeCover.OptionsColumn.AllowEdit = False
        Me.gccHedgeCover.OptionsColumn.ReadOnly = True
        Me.gccHedgeCover.Visible = True
        Me.gccHedgeCover.Width = 87
        '
        'gccMaxHedgeRatio
        '
        Me.gccMaxHedgeRatio.Caption = "gccMaxHedgeRatio"
        Me.gccMaxHedgeRatio.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        Me.gccMaxHedgeRatio.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccMaxHedgeRatio.FieldName = "MaxHedgeRatio"
        Me.gccMaxHedgeRatio.MinWidth = 23
        Me.gccMaxHedgeRatio.Name = "gccMaxHedgeRatio"
        Me.gccMaxHedgeRatio.OptionsColumn.AllowEdit = False
        Me.gccMaxHedgeRatio.OptionsColumn.ReadOnly = True
        Me.gccMaxHedgeRatio.Visible = True
        Me.gccMaxHedgeRatio.Width = 87
        '
        'gccHedgeNeeded
        '
        Me.gccHedgeNeeded.Caption = "gccHedgeNeeded"
        Me.gccHedgeNeeded.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccHedgeNeeded.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccHedgeNeeded.FieldName = "HedgeNeeded"
        Me.gccHedgeNeeded.MinWidth = 23
        Me.gccHedgeNeeded.Name = "gccHedgeNeeded"
        Me.gccHedgeNeeded.OptionsColumn.AllowEdit = False
        Me.gccHedgeNeeded.OptionsColumn.ReadOnly = True
        Me.gccHedgeNeeded.Visible = True
        Me.gccHedgeNeeded.Width = 87
        '
        'gbOrder
        '
        Me.gbOrder.AppearanceHeader.Options.UseTextOptions = True
        Me.gbOrder.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gbOrder.Caption = "gbOrder"
        Me.gbOrder.Columns.Add(Me.gccCurrencyPair)
        Me.gbOrder.Columns.Add(Me.gccCrossCurPair)
        Me.gbOrder.Columns.Add(Me.gccTargetRatio)
        Me.gbOrder.Columns.Add(Me.gccTradeDate)
        Me.gbOrder.Columns.Add(Me.gccMaturityDate)
        Me.gbOrder.Columns.Add(Me.gccCP)
        Me.gbOrder.Columns.Add(Me.gccOrderAmount)
        Me.gbOrder.Columns.Add(Me.gccFwdRefPrice)
        Me.gbOrder.Columns.Add(Me.gccCrossFwdRefPrice)
        Me.gbOrder.MinWidth = 12
        Me.gbOrder.Name = "gbOrder"
        Me.gbOrder.OptionsBand.AllowMove = False
        Me.gbOrder.VisibleIndex = 3
        Me.gbOrder.Width = 783
        '
        'gccTargetRatio
        '
        Me.gccTargetRatio.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccTargetRatio.AppearanceCell.Options.UseBackColor = True
        Me.gccTargetRatio.Caption = "gccTargetRatio"
        Me.gccTargetRatio.ColumnEdit = Me.calcPercentage
        Me.gccTargetRatio.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        Me.gccTargetRatio.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccTargetRatio.FieldName = "TargetHedgeRatio"
        Me.gccTargetRatio.MinWidth = 23
        Me.gccTargetRatio.Name = "gccTargetRatio"
        Me.gccTargetRatio.Visible = True
        Me.gccTargetRatio.Width = 87
        '
        'calcPercentage
        '
        Me.calcPercentage.AutoHeight = False
        Me.calcPercentage.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcPercentage.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        Me.calcPercentage.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcPercentage.EditFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        Me.calcPercentage.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcPercentage.Mask.EditMask = "p"
        Me.calcPercentage.Name = "calcPercentage"
        '
        'gccTradeDate
        '
        Me.gccTradeDate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccTradeDate.AppearanceCell.Options.UseBackColor = True
        Me.gccTradeDate.Caption = "gccTradeDate"
        Me.gccTradeDate.ColumnEdit = Me.dtpDate
        Me.gccTradeDate.FieldName = "TradeDate"
        Me.gccTradeDate.MinWidth = 23
        Me.gccTradeDate.Name = "gccTradeDate"
        Me.gccTradeDate.Visible = True
        Me.gccTradeDate.Width = 87
        '
        'dtpDate
        '
        Me.dtpDate.AutoHeight = False
        Me.dtpDate.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDate.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDate.Name = "dtpDate"
        '
        'gccMaturityDate
        '
        Me.gccMaturityDate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccMaturityDate.AppearanceCell.Options.UseBackColor = True
        Me.gccMaturityDate.Caption = "gccMaturityDate"
        Me.gccMaturityDate.ColumnEdit = Me.dtpDate
        Me.gccMaturityDate.FieldName = "MaturityDate"
        Me.gccMaturityDate.MinWidth = 23
        Me.gccMaturityDate.Name = "gccMaturityDate"
        Me.gccMaturityDate.Visible = True
        Me.gccMaturityDate.Width = 87
        '
        'gccCP
        '
        Me.gccCP.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccCP.AppearanceCell.Options.UseBackColor = True
        Me.gccCP.Caption = "gccCP"
        Me.gccCP.ColumnEdit = Me.cmbCPCode
        Me.gccCP.FieldName = "qCPCode"
        Me.gccCP.MinWidth = 23
        Me.gccCP.Name = "gccCP"
        Me.gccCP.Visible = True
        Me.gccCP.Width = 87
        '
        'cmbCPCode
        '
        Me.cmbCPCode.AutoHeight = False
        Me.cmbCPCode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCPCode.Name = "cmbCPCode"
        '
        'gccOrderAmount
        '
        Me.gccOrderAmount.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccOrderAmount.AppearanceCell.Options.UseBackColor = True
        Me.gccOrderAmount.Caption = "gccOrderAmount"
        Me.gccOrderAmount.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccOrderAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccOrderAmount.FieldName = "OrderAmt"
        Me.gccOrderAmount.MinWidth = 23
        Me.gccOrderAmount.Name = "gccOrderAmount"
        Me.gccOrderAmount.Visible = True
        Me.gccOrderAmount.Width = 87
        '
        'gccFwdRefPrice
        '
        Me.gccFwdRefPrice.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccFwdRefPrice.AppearanceCell.Options.UseBackColor = True
        Me.gccFwdRefPrice.Caption = "gccFwdRefPrice"
        Me.gccFwdRefPrice.FieldName = "FwdRefPrice"
        Me.gccFwdRefPrice.MinWidth = 23
        Me.gccFwdRefPrice.Name = "gccFwdRefPrice"
        Me.gccFwdRefPrice.Visible = True
        Me.gccFwdRefPrice.Width = 87
        '
        'grpFilter
        '
        Me.grpFilter.Controls.Add(Me.cmbRoundOption)
        Me.grpFilter.Controls.Add(Me.lblRoundOption)
        Me.grpFilter.Controls.Add(Me.btnRefresh)
        Me.grpFilter.Controls.Add(Me.btnSetTargetRatio)
        Me.grpFilter.Controls.Add(Me.cmbFundCode)
        Me.grpFilter.Controls.Add(Me.lblFundCode)
        Me.grpFilter.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpFilter.Location = New System.Drawing.Point(0, 0)
        Me.grpFilter.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpFilter.Name = "grpFilter"
        Me.grpFilter.Size = New System.Drawing.Size(864, 106)
        Me.grpFilter.TabIndex = 0
        Me.grpFilter.Text = "grpFilter"
        '
        'cmbRoundOption
        '
        Me.cmbRoundOption.Location = New System.Drawing.Point(139, 70)
        Me.cmbRoundOption.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbRoundOption.Name = "cmbRoundOption"
        Me.cmbRoundOption.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbRoundOption.Properties.Items.AddRange(New Object() {"No Rounding", "Round to 100", "Round to 1000"})
        Me.cmbRoundOption.Size = New System.Drawing.Size(175, 22)
        Me.cmbRoundOption.TabIndex = 67
        '
        'lblRoundOption
        '
        Me.lblRoundOption.Location = New System.Drawing.Point(24, 74)
        Me.lblRoundOption.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblRoundOption.Name = "lblRoundOption"
        Me.lblRoundOption.Size = New System.Drawing.Size(86, 16)
        Me.lblRoundOption.TabIndex = 66
        Me.lblRoundOption.Text = "lblRoundOption"
        '
        'btnRefresh
        '
        Me.btnRefresh.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnRefresh.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnRefresh.ImageOptions.Image = My.Resources.Resources.Refresh
        Me.btnRefresh.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnRefresh.Location = New System.Drawing.Point(642, 28)
        Me.btnRefresh.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(110, 76)
        Me.btnRefresh.TabIndex = 3
        Me.btnRefresh.Text = "btnRefresh"
        '
        'btnSetTargetRatio
        '
        Me.btnSetTargetRatio.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSetTargetRatio.Appearance.Options.UseTextOptions = True
        Me.btnSetTargetRatio.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnSetTargetRatio.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSetTargetRatio.ImageOptions.Image = My.Resources.Resources.FundStrategy
        Me.btnSetTargetRatio.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSetTargetRatio.Location = New System.Drawing.Point(752, 28)
        Me.btnSetTargetRatio.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSetTargetRatio.Name = "btnSetTargetRatio"
        Me.btnSetTargetRatio.Size = New System.Drawing.Size(110, 76)
        Me.btnSetTargetRatio.TabIndex = 4
        Me.btnSetTargetRatio.Text = "btnSetTargetRatio"
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(139, 38)
        Me.cmbFundCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem13.Text = "Fund Code"
        ToolTipItem13.LeftIndent = 6
        ToolTipItem13.Text = "Click to view Fund Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip7.Items.Add(ToolTipTitleItem13)
        SuperToolTip7.Items.Add(ToolTipItem13)
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip7, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.PopupWidth = 408
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(175, 22)
        Me.cmbFundCode.TabIndex = 1
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpCurHedge.SetValidationRule(Me.cmbFundCode, ConditionValidationRule5)
        '
        'lblFundCode
        '
        Me.lblFundCode.Location = New System.Drawing.Point(24, 42)
        Me.lblFundCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblFundCode.Name = "lblFundCode"
        Me.lblFundCode.Size = New System.Drawing.Size(70, 16)
        Me.lblFundCode.TabIndex = 64
        Me.lblFundCode.Text = "lblFundCode"
        '
        'chkAll
        '
        Me.chkAll.Location = New System.Drawing.Point(24, 7)
        Me.chkAll.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkAll.Name = "chkAll"
        Me.chkAll.Properties.Caption = "chkAll"
        Me.chkAll.Size = New System.Drawing.Size(175, 21)
        Me.chkAll.TabIndex = 2
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.btnClear)
        Me.PanelControl1.Controls.Add(Me.chkAll)
        Me.PanelControl1.Controls.Add(Me.lblRemarks)
        Me.PanelControl1.Controls.Add(Me.btnSaveOrder)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 512)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(864, 84)
        Me.PanelControl1.TabIndex = 3
        '
        'btnClear
        '
        Me.btnClear.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnClear.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnClear.ImageOptions.Image = My.Resources.Resources.Fendaren_Clear
        Me.btnClear.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnClear.Location = New System.Drawing.Point(660, 2)
        Me.btnClear.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(101, 80)
        Me.btnClear.TabIndex = 8
        Me.btnClear.Text = "btnClear"
        '
        'lblRemarks
        '
        Me.lblRemarks.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.lblRemarks.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblRemarks.Appearance.Options.UseFont = True
        Me.lblRemarks.Appearance.Options.UseForeColor = True
        Me.lblRemarks.Location = New System.Drawing.Point(24, 38)
        Me.lblRemarks.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblRemarks.Name = "lblRemarks"
        Me.lblRemarks.Size = New System.Drawing.Size(78, 17)
        Me.lblRemarks.TabIndex = 9
        Me.lblRemarks.Text = "lblRemarks"
        '
        'btnSaveOrder
        '
        Me.btnSaveOrder.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSaveOrder.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSaveOrder.ImageOptions.Image = My.Resources.Resources.CashBankCharges
        Me.btnSaveOrder.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSaveOrder.Location = New System.Drawing.Point(761, 2)
        Me.btnSaveOrder.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSaveOrder.Name = "btnSaveOrder"
        Me.btnSaveOrder.Size = New System.Drawing.Size(101, 80)
        Me.btnSaveOrder.TabIndex = 9
        Me.btnSaveOrder.Text = "btnSaveOrder"
        '
        'UcRDFWDCurHedge
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grpCurHedge)
        Me.Controls.Add(Me.grpFilter)
        Me.Controls.Add(Me.PanelControl1)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "UcRDFWDCurHedge"
        Me.Size = New System.Drawing.Size(864, 596)
        CType(Me.cmbCurrPair, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpCurHedge, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCurHedge.ResumeLayout(False)
        CType(Me.gcCurHedge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvCurHedge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcPercentage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDate.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCPCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpFilter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFilter.ResumeLayout(False)
        Me.grpFilter.PerformLayout()
        CType(Me.cmbRoundOption.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAll.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.dvpCurHedge, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpCurHedge As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grpFilter As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gcCurHedge As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvCurHedge As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents gccFundCode As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccFundCurrency As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccHedgeRatio As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccStockCurrency As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccMVSC As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccHedgeCurrency As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccHedgeCover As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccHedgeNeeded As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccCurrencyPair As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSetTargetRatio As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSaveOrder As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gccFundName As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccOrderAmount As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccTradeDate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccMaturityDate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccFwdRefPrice As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccCP As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents dtpDate As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents chkAll As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents gccSelect As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents cmbCPCode As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents calcPercentage As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents gccTargetRatio As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents dvpCurHedge As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents lblRemarks As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbCurrPair As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents lblRoundOption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbRoundOption As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents gccMinHedgeRatio As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccMaxHedgeRatio As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccCrossCurPair As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccCrossFwdRefPrice As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccCrossCur As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gbFund As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gbHolData As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gbFwdData As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gbOrder As DevExpress.XtraGrid.Views.BandedGrid.GridBand
End Class
