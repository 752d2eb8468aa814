<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormFWDCurHedgeDrill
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
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule3 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue3 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule4 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue4 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule5 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue5 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule6 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue6 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule7 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue7 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.gccUFV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMarketValueSC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMarketValueFC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFWDUFV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFWDMVSC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFWDMVFC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFWDOffice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcHolding = New DevExpress.XtraGrid.GridControl()
        Me.gvHolding = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccMasterID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccProductType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStockName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStockCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPriceCur = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccExchgRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grpFundHol = New DevExpress.XtraEditors.GroupControl()
        Me.grpFWDHol = New DevExpress.XtraEditors.GroupControl()
        Me.gcFWDHol = New DevExpress.XtraGrid.GridControl()
        Me.gvFWDHol = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccFWDStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFWDFundCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFWDHedgeCur = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFWDPurchaseDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFWDMaturityDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFWDRefPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFWDPriceCurr = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFWDExchgRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFWDMasterID = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.gcHolding, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvHolding, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpFundHol, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFundHol.SuspendLayout()
        CType(Me.grpFWDHol, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFWDHol.SuspendLayout()
        CType(Me.gcFWDHol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvFWDHol, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gccUFV
        '
        Me.gccUFV.Caption = "gccUFV"
        Me.gccUFV.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);     -"
        Me.gccUFV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccUFV.FieldName = "UnitFaceValue"
        Me.gccUFV.Name = "gccUFV"
        Me.gccUFV.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "UnitFaceValue", "{0:#,##0.00;(#,##0.00);0.00}")})
        Me.gccUFV.Visible = True
        Me.gccUFV.VisibleIndex = 5
        '
        'gccMarketValueSC
        '
        Me.gccMarketValueSC.Caption = "gccMarketValueSC"
        Me.gccMarketValueSC.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);     -"
        Me.gccMarketValueSC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccMarketValueSC.FieldName = "MVSC"
        Me.gccMarketValueSC.Name = "gccMarketValueSC"
        Me.gccMarketValueSC.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MVSC", "{0:#,##0.00;(#,##0.00);0.00}")})
        Me.gccMarketValueSC.Visible = True
        Me.gccMarketValueSC.VisibleIndex = 6
        '
        'gccMarketValueFC
        '
        Me.gccMarketValueFC.Caption = "gccMarketValueFC"
        Me.gccMarketValueFC.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);     -"
        Me.gccMarketValueFC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccMarketValueFC.FieldName = "MVFC"
        Me.gccMarketValueFC.Name = "gccMarketValueFC"
        Me.gccMarketValueFC.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MVFC", "{0:#,##0.00;(#,##0.00);0.00}")})
        Me.gccMarketValueFC.Visible = True
        Me.gccMarketValueFC.VisibleIndex = 7
        '
        'gccFWDUFV
        '
        Me.gccFWDUFV.Caption = "gccFWDUFV"
        Me.gccFWDUFV.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);     -"
        Me.gccFWDUFV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccFWDUFV.FieldName = "UnitFaceValue"
        Me.gccFWDUFV.Name = "gccFWDUFV"
        Me.gccFWDUFV.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "UnitFaceValue", "{0:#,##0.00;(#,##0.00);0.00}")})
        Me.gccFWDUFV.Visible = True
        Me.gccFWDUFV.VisibleIndex = 6
        '
        'gccFWDMVSC
        '
        Me.gccFWDMVSC.Caption = "gccFWDMVSC"
        Me.gccFWDMVSC.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);     -"
        Me.gccFWDMVSC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccFWDMVSC.FieldName = "MVSC"
        Me.gccFWDMVSC.Name = "gccFWDMVSC"
        Me.gccFWDMVSC.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MVSC", "{0:#,##0.00;(#,##0.00);0.00}")})
        Me.gccFWDMVSC.Visible = True
        Me.gccFWDMVSC.VisibleIndex = 7
        '
        'gccFWDMVFC
        '
        Me.gccFWDMVFC.Caption = "gccFWDMVFC"
        Me.gccFWDMVFC.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);     -"
        Me.gccFWDMVFC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccFWDMVFC.FieldName = "MVFC"
        Me.gccFWDMVFC.Name = "gccFWDMVFC"
        Me.gccFWDMVFC.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MVFC", "{0:#,##0.00;(#,##0.00);0.00}")})
        Me.gccFWDMVFC.Visible = True
        Me.gccFWDMVFC.VisibleIndex = 8
        '
        'gccFWDOffice
        '
        Me.gccFWDOffice.Caption = "gccFWDOffice"
        Me.gccFWDOffice.FieldName = "Office"
        Me.gccFWDOffice.Name = "gccFWDOffice"
        '
        'gcHolding
        '
        Me.gcHolding.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcHolding.Location = New System.Drawing.Point(2, 20)
        Me.gcHolding.MainView = Me.gvHolding
        Me.gcHolding.Name = "gcHolding"
        Me.gcHolding.Size = New System.Drawing.Size(867, 191)
        Me.gcHolding.TabIndex = 1
        Me.gcHolding.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvHolding})
        '
        'gvHolding
        '
        Me.gvHolding.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccMasterID, Me.gccProductType, Me.gccStockCode, Me.gccStockName, Me.gccStockCurrency, Me.gccUFV, Me.gccMarketValueSC, Me.gccMarketValueFC, Me.gccPriceCur, Me.gccExchgRate})
        GridFormatRule2.Column = Me.gccUFV
        GridFormatRule2.ColumnApplyTo = Me.gccUFV
        GridFormatRule2.Name = "Format0"
        FormatConditionRuleValue2.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue2.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue2.Value1 = 0R
        GridFormatRule2.Rule = FormatConditionRuleValue2
        GridFormatRule3.Column = Me.gccMarketValueSC
        GridFormatRule3.ColumnApplyTo = Me.gccMarketValueSC
        GridFormatRule3.Name = "Format1"
        FormatConditionRuleValue3.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue3.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue3.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue3.Value1 = 0R
        GridFormatRule3.Rule = FormatConditionRuleValue3
        GridFormatRule4.Column = Me.gccMarketValueFC
        GridFormatRule4.ColumnApplyTo = Me.gccMarketValueFC
        GridFormatRule4.Name = "Format2"
        FormatConditionRuleValue4.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue4.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue4.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue4.Value1 = 0R
        GridFormatRule4.Rule = FormatConditionRuleValue4
        Me.gvHolding.FormatRules.Add(GridFormatRule2)
        Me.gvHolding.FormatRules.Add(GridFormatRule3)
        Me.gvHolding.FormatRules.Add(GridFormatRule4)
        Me.gvHolding.GridControl = Me.gcHolding
        Me.gvHolding.Name = "gvHolding"
        Me.gvHolding.OptionsBehavior.Editable = False
        Me.gvHolding.OptionsBehavior.ReadOnly = True
        Me.gvHolding.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvHolding.OptionsView.ColumnAutoWidth = False
        Me.gvHolding.OptionsView.ShowFooter = True
        '
        'gccMasterID
        '
        Me.gccMasterID.Caption = "gccMasterID"
        Me.gccMasterID.FieldName = "qMasterID"
        Me.gccMasterID.Name = "gccMasterID"
        Me.gccMasterID.Visible = True
        Me.gccMasterID.VisibleIndex = 0
        '
        'gccProductType
        '
        Me.gccProductType.Caption = "gccProductType"
        Me.gccProductType.FieldName = "qProductType"
        Me.gccProductType.Name = "gccProductType"
        Me.gccProductType.Visible = True
        Me.gccProductType.VisibleIndex = 1
        '
        'gccStockCode
        '
        Me.gccStockCode.Caption = "gccStockCode"
        Me.gccStockCode.FieldName = "qStockCode"
        Me.gccStockCode.Name = "gccStockCode"
        Me.gccStockCode.Visible = True
        Me.gccStockCode.VisibleIndex = 2
        '
        'gccStockName
        '
        Me.gccStockName.Caption = "gccStockName"
        Me.gccStockName.FieldName = "StockName"
        Me.gccStockName.Name = "gccStockName"
        Me.gccStockName.Visible = True
        Me.gccStockName.VisibleIndex = 3
        '
        'gccStockCurrency
        '
        Me.gccStockCurrency.Caption = "gccStockCurrency"
        Me.gccStockCurrency.FieldName = "StockCurrency"
        Me.gccStockCurrency.Name = "gccStockCurrency"
        Me.gccStockCurrency.Visible = True
        Me.gccStockCurrency.VisibleIndex = 4
        '
        'gccPriceCur
        '
        Me.gccPriceCur.Caption = "gccPriceCur"
        Me.gccPriceCur.DisplayFormat.FormatString = "n4"
        Me.gccPriceCur.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccPriceCur.FieldName = "PriceCurr"
        Me.gccPriceCur.Name = "gccPriceCur"
        Me.gccPriceCur.Visible = True
        Me.gccPriceCur.VisibleIndex = 8
        '
        'gccExchgRate
        '
        Me.gccExchgRate.Caption = "gccExchgRate"
        Me.gccExchgRate.FieldName = "ExchgRate"
        Me.gccExchgRate.Name = "gccExchgRate"
        Me.gccExchgRate.Visible = True
        Me.gccExchgRate.VisibleIndex = 9
        '
        'grpFundHol
        '
        Me.grpFundHol.Controls.Add(Me.gcHolding)
        Me.grpFundHol.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpFundHol.Location = New System.Drawing.Point(0, 0)
        Me.grpFundHol.Name = "grpFundHol"
        Me.grpFundHol.Size = New System.Drawing.Size(871, 213)
        Me.grpFundHol.TabIndex = 2
        Me.grpFundHol.Text = "grpFundHol"
        '
        'grpFWDHol
        '
        Me.grpFWDHol.Controls.Add(Me.gcFWDHol)
        Me.grpFWDHol.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpFWDHol.Location = New System.Drawing.Point(0, 213)
        Me.grpFWDHol.Name = "grpFWDHol"
        Me.grpFWDHol.Size = New System.Drawing.Size(871, 268)
        Me.grpFWDHol.TabIndex = 3
        Me.grpFWDHol.Text = "grpFWDHol"
        '
        'gcFWDHol
        '
        Me.gcFWDHol.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcFWDHol.Location = New System.Drawing.Point(2, 20)
        Me.gcFWDHol.MainView = Me.gvFWDHol
        Me.gcFWDHol.Name = "gcFWDHol"
        Me.gcFWDHol.Size = New System.Drawing.Size(867, 246)
        Me.gcFWDHol.TabIndex = 2
        Me.gcFWDHol.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvFWDHol})
        '
        'gvFWDHol
        '
        Me.gvFWDHol.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccFWDMasterID, Me.gccFWDStockCode, Me.gccFWDFundCurrency, Me.gccFWDHedgeCur, Me.gccFWDPurchaseDate, Me.gccFWDMaturityDate, Me.gccFWDUFV, Me.gccFWDMVSC, Me.gccFWDMVFC, Me.gccFWDRefPrice, Me.gccFWDPriceCurr, Me.gccFWDExchgRate, Me.gccFWDOffice})
        GridFormatRule1.Column = Me.gccFWDUFV
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue1.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue1.Value1 = 0R
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule5.Column = Me.gccFWDMVSC
        GridFormatRule5.Name = "Format1"
        FormatConditionRuleValue5.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue5.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue5.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue5.Value1 = 0R
        GridFormatRule5.Rule = FormatConditionRuleValue5
        GridFormatRule6.Column = Me.gccFWDMVFC
        GridFormatRule6.Name = "Format2"
        FormatConditionRuleValue6.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue6.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue6.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue6.Value1 = 0R
        GridFormatRule6.Rule = FormatConditionRuleValue6
        GridFormatRule7.ApplyToRow = True
        GridFormatRule7.Column = Me.gccFWDOffice
        GridFormatRule7.Name = "Format3"
        FormatConditionRuleValue7.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        FormatConditionRuleValue7.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue7.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue7.Value1 = "FO"
        GridFormatRule7.Rule = FormatConditionRuleValue7
        Me.gvFWDHol.FormatRules.Add(GridFormatRule1)
        Me.gvFWDHol.FormatRules.Add(GridFormatRule5)
        Me.gvFWDHol.FormatRules.Add(GridFormatRule6)
        Me.gvFWDHol.FormatRules.Add(GridFormatRule7)
        Me.gvFWDHol.GridControl = Me.gcFWDHol
        Me.gvFWDHol.Name = "gvFWDHol"
        Me.gvFWDHol.OptionsBehavior.Editable = False
        Me.gvFWDHol.OptionsBehavior.ReadOnly = True
        Me.gvFWDHol.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvFWDHol.OptionsView.ColumnAutoWidth = False
        Me.gvFWDHol.OptionsView.ShowFooter = True
        '
        'gccFWDStockCode
        '
        Me.gccFWDStockCode.Caption = "gccFWDStockCode"
        Me.gccFWDStockCode.FieldName = "qStockCode"
        Me.gccFWDStockCode.Name = "gccFWDStockCode"
        Me.gccFWDStockCode.Visible = True
        Me.gccFWDStockCode.VisibleIndex = 1
        '
        'gccFWDFundCurrency
        '
        Me.gccFWDFundCurrency.Caption = "gccFWDFundCurrency"
        Me.gccFWDFundCurrency.FieldName = "FundCurrency"
        Me.gccFWDFundCurrency.Name = "gccFWDFundCurrency"
        Me.gccFWDFundCurrency.Visible = True
        Me.gccFWDFundCurrency.VisibleIndex = 2
        '
        'gccFWDHedgeCur
        '
        Me.gccFWDHedgeCur.Caption = "gccFWDHedgeCur"
        Me.gccFWDHedgeCur.FieldName = "HedgeCurrency"
        Me.gccFWDHedgeCur.Name = "gccFWDHedgeCur"
        Me.gccFWDHedgeCur.Visible = True
        Me.gccFWDHedgeCur.VisibleIndex = 3
        '
        'gccFWDPurchaseDate
        '
        Me.gccFWDPurchaseDate.Caption = "gccFWDPurchaseDate"
        Me.gccFWDPurchaseDate.FieldName = "PurchaseDate"
        Me.gccFWDPurchaseDate.Name = "gccFWDPurchaseDate"
        Me.gccFWDPurchaseDate.Visible = True
        Me.gccFWDPurchaseDate.VisibleIndex = 4
        '
        'gccFWDMaturityDate
        '
        Me.gccFWDMaturityDate.Caption = "gccFWDMaturityDate"
        Me.gccFWDMaturityDate.FieldName = "MaturityDate"
        Me.gccFWDMaturityDate.Name = "gccFWDMaturityDate"
        Me.gccFWDMaturityDate.Visible = True
        Me.gccFWDMaturityDate.VisibleIndex = 5
        '
        'gccFWDRefPrice
        '
        Me.gccFWDRefPrice.Caption = "gccFWDRefPrice"
        Me.gccFWDRefPrice.FieldName = "fRefPrice"
        Me.gccFWDRefPrice.Name = "gccFWDRefPrice"
        Me.gccFWDRefPrice.Visible = True
        Me.gccFWDRefPrice.VisibleIndex = 9
        '
        'gccFWDPriceCurr
        '
        Me.gccFWDPriceCurr.Caption = "gccFWDPriceCurr"
        Me.gccFWDPriceCurr.FieldName = "PriceCurr"
        Me.gccFWDPriceCurr.Name = "gccFWDPriceCurr"
        Me.gccFWDPriceCurr.Visible = True
        Me.gccFWDPriceCurr.VisibleIndex = 10
        '
        'gccFWDExchgRate
        '
        Me.gccFWDExchgRate.Caption = "gccFWDExchgRate"
        Me.gccFWDExchgRate.FieldName = "ExchgRate"
        Me.gccFWDExchgRate.Name = "gccFWDExchgRate"
        Me.gccFWDExchgRate.Visible = True
        Me.gccFWDExchgRate.VisibleIndex = 11
        '
        'gccFWDMasterID
        '
        Me.gccFWDMasterID.Caption = "gccFWDMasterID"
        Me.gccFWDMasterID.FieldName = "qMasterID"
        Me.gccFWDMasterID.Name = "gccFWDMasterID"
        Me.gccFWDMasterID.Visible = True
        Me.gccFWDMasterID.VisibleIndex = 0
        '
        'FormFWDCurHedgeDrill
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(871, 481)
        Me.Controls.Add(Me.grpFWDHol)
        Me.Controls.Add(Me.grpFundHol)
        Me.Name = "FormFWDCurHedgeDrill"
        Me.Text = "FormFWDCurHedgeDrill"
        CType(Me.gcHolding, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvHolding, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpFundHol, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFundHol.ResumeLayout(False)
        CType(Me.grpFWDHol, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFWDHol.ResumeLayout(False)
        CType(Me.gcFWDHol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvFWDHol, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents gcHolding As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvHolding As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccMasterID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccStockName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccStockCurrency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccUFV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccPriceCur As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccExchgRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMarketValueSC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMarketValueFC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grpFundHol As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grpFWDHol As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcFWDHol As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFWDHol As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccFWDStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFWDFundCurrency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFWDHedgeCur As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFWDUFV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFWDMVSC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFWDMVFC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFWDExchgRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccProductType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFWDPurchaseDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFWDMaturityDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFWDRefPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFWDPriceCurr As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFWDMasterID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFWDOffice As DevExpress.XtraGrid.Columns.GridColumn
End Class
