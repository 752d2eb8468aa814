Partial Class UcRDLNKOrder
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The Windows Form Designer requires the following procedure
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule3 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue3 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule4 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue4 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule8 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        gccWSProfit = New DevExpress.XtraGrid.Columns.GridColumn()
        gccVeto = New DevExpress.XtraGrid.Columns.GridColumn()
        gccVetoErr = New DevExpress.XtraGrid.Columns.GridColumn()
        gcLNKOrder = New DevExpress.XtraGrid.GridControl()
        gvLNKOrder = New DevExpress.XtraGrid.Views.Grid.GridView()
        gccUploadStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        gccStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        gccFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        cmbFundCode = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        gccRepresentative = New DevExpress.XtraGrid.Columns.GridColumn()
        cmbRepresentative = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        gccOrderAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        calcOrderAmount = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        gccOrderYield = New DevExpress.XtraGrid.Columns.GridColumn()
        calcOrderYield = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        gccClientType = New DevExpress.XtraGrid.Columns.GridColumn()
        gccClientRegion = New DevExpress.XtraGrid.Columns.GridColumn()
        gccInstructionID = New DevExpress.XtraGrid.Columns.GridColumn()
        gccLnkTrnID = New DevExpress.XtraGrid.Columns.GridColumn()
        gccUploaded = New DevExpress.XtraGrid.Columns.GridColumn()
        gccEmailStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        btnList = New DevExpress.XtraEditors.SimpleButton()
        btnClear = New DevExpress.XtraEditors.SimpleButton()
        btnInstruction = New DevExpress.XtraEditors.SimpleButton()
        btnSave = New DevExpress.XtraEditors.SimpleButton()
        btnCancel = New DevExpress.XtraEditors.SimpleButton()
        dvpDCIOrder = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(components)
        txtTenor = New DevExpress.XtraEditors.TextEdit()
        cmbCurrencyPair = New FendarenControls.FendarenLookUpEdit()
        cmbBaseCurr = New FendarenControls.FendarenLookUpEdit()
        cmbExcelBasis = New DevExpress.XtraEditors.ComboBoxEdit()
        cmbUnderlyingAsset = New FendarenControls.FendarenLookUpEdit()
        cmbSettCurr = New FendarenControls.FendarenLookUpEdit()
        grpDCIDetails = New DevExpress.XtraEditors.GroupControl()
        xtcLnkOrder = New DevExpress.XtraEditors.XtraScrollableControl()
        calcLNPrice = New DevExpress.XtraEditors.CalcEdit()
        lblLNPrice = New DevExpress.XtraEditors.LabelControl()
        LblExcelBasis = New DevExpress.XtraEditors.LabelControl()
        rdgLinkedType = New DevExpress.XtraEditors.RadioGroup()
        xtcLinkedType = New DevExpress.XtraTab.XtraTabControl()
        xtpLinkedNote = New DevExpress.XtraTab.XtraTabPage()
        lblPriceMultiple = New DevExpress.XtraEditors.LabelControl()
        calcPriceMultiple = New DevExpress.XtraEditors.CalcEdit()
        lblUnderlyingAsset = New DevExpress.XtraEditors.LabelControl()
        lblSettleCurr = New DevExpress.XtraEditors.LabelControl()
        xtpDCI = New DevExpress.XtraTab.XtraTabPage()
        lblCurrencyPair = New DevExpress.XtraEditors.LabelControl()
        lblBaseCurrency = New DevExpress.XtraEditors.LabelControl()
        lblAltCurrency = New DevExpress.XtraEditors.LabelControl()
        txtAltCurrency = New DevExpress.XtraEditors.TextEdit()
        mmRemakrs = New DevExpress.XtraEditors.MemoEdit()
        lblTradeDate = New DevExpress.XtraEditors.LabelControl()
        grpOtherDetails = New DevExpress.XtraEditors.GroupControl()
        txtLnkOrderID = New DevExpress.XtraEditors.TextEdit()
        txtDealer = New DevExpress.XtraEditors.TextEdit()
        lblDealer = New DevExpress.XtraEditors.LabelControl()
        lblOrderID = New DevExpress.XtraEditors.LabelControl()
        lblDealerName = New DevExpress.XtraEditors.LabelControl()
        lblStockCode = New DevExpress.XtraEditors.LabelControl()
        txtStockCode = New DevExpress.XtraEditors.TextEdit()
        lblSpotPrice = New DevExpress.XtraEditors.LabelControl()
        lblRemarks = New DevExpress.XtraEditors.LabelControl()
        lblTenor = New DevExpress.XtraEditors.LabelControl()
        lblPipSpread = New DevExpress.XtraEditors.LabelControl()
        calcStrikePrice = New DevExpress.XtraEditors.CalcEdit()
        lblStrikePrice = New DevExpress.XtraEditors.LabelControl()
        calcPipSpread = New DevExpress.XtraEditors.CalcEdit()
        dtpTradeDate = New DevExpress.XtraEditors.DateEdit()
        cmbCP = New FendarenControls.FendarenLookUpEdit()
        lblPrincipalAmt = New DevExpress.XtraEditors.LabelControl()
        lblCP = New DevExpress.XtraEditors.LabelControl()
        txtTreasuryDealer = New DevExpress.XtraEditors.TextEdit()
        lblTreasuryDealer = New DevExpress.XtraEditors.LabelControl()
        lblWSYield = New DevExpress.XtraEditors.LabelControl()
        calcPrincipalAmt = New DevExpress.XtraEditors.CalcEdit()
        calcSpotPrice = New DevExpress.XtraEditors.CalcEdit()
        txtPrincipalCurr = New DevExpress.XtraEditors.TextEdit()
        calcWSYield = New DevExpress.XtraEditors.CalcEdit()
        dvpLNKOrder = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(components)
        grpOrderAllo = New DevExpress.XtraEditors.GroupControl()
        CType(gcLNKOrder, ComponentModel.ISupportInitialize).BeginInit()
        CType(gvLNKOrder, ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbFundCode, ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbRepresentative, ComponentModel.ISupportInitialize).BeginInit()
        CType(calcOrderAmount, ComponentModel.ISupportInitialize).BeginInit()
        CType(calcOrderYield, ComponentModel.ISupportInitialize).BeginInit()
        CType(PanelControl3, ComponentModel.ISupportInitialize).BeginInit()
        PanelControl3.SuspendLayout()
        CType(dvpDCIOrder, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtTenor.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbCurrencyPair.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbBaseCurr.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbExcelBasis.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbUnderlyingAsset.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbSettCurr.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(grpDCIDetails, ComponentModel.ISupportInitialize).BeginInit()
        grpDCIDetails.SuspendLayout()
        xtcLnkOrder.SuspendLayout()
        CType(calcLNPrice.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(rdgLinkedType.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(xtcLinkedType, ComponentModel.ISupportInitialize).BeginInit()
        xtcLinkedType.SuspendLayout()
        xtpLinkedNote.SuspendLayout()
        CType(calcPriceMultiple.Properties, ComponentModel.ISupportInitialize).BeginInit()
        xtpDCI.SuspendLayout()
        CType(txtAltCurrency.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(mmRemakrs.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(grpOtherDetails, ComponentModel.ISupportInitialize).BeginInit()
        grpOtherDetails.SuspendLayout()
        CType(txtLnkOrderID.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtDealer.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtStockCode.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(calcStrikePrice.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(calcPipSpread.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(dtpTradeDate.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).BeginInit()
        CType(dtpTradeDate.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbCP.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtTreasuryDealer.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(calcPrincipalAmt.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(calcSpotPrice.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtPrincipalCurr.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(calcWSYield.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(dvpLNKOrder, ComponentModel.ISupportInitialize).BeginInit()
        CType(grpOrderAllo, ComponentModel.ISupportInitialize).BeginInit()
        grpOrderAllo.SuspendLayout()
        SuspendLayout()
        ' 
        ' gccWSProfit
        ' 
        gccWSProfit.Caption = "gccWSProfit"
        gccWSProfit.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        gccWSProfit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gccWSProfit.FieldName = "WSProfit"
        gccWSProfit.Name = "gccWSProfit"
        gccWSProfit.OptionsColumn.AllowEdit = False
        gccWSProfit.OptionsColumn.ReadOnly = True
        ' 
        ' gccVeto
        ' 
        gccVeto.Caption = "gccVeto"
        gccVeto.FieldName = "Veto"
        gccVeto.Name = "gccVeto"
        gccVeto.OptionsColumn.AllowEdit = False
        gccVeto.OptionsColumn.ReadOnly = True
        ' 
        ' gccVetoErr
        ' 
        gccVetoErr.Caption = "gccVetoErr"
        gccVetoErr.FieldName = "VetoErr"
        gccVetoErr.Name = "gccVetoErr"
        gccVetoErr.OptionsColumn.AllowEdit = False
        gccVetoErr.OptionsColumn.ReadOnly = True
        ' 
        ' gcLNKOrder
        ' 
        gcLNKOrder.Dock = DockStyle.Fill
        gcLNKOrder.Location = New Point(2, 20)
        gcLNKOrder.MainView = gvLNKOrder
        gcLNKOrder.Name = "gcLNKOrder"
        gcLNKOrder.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {cmbFundCode, cmbRepresentative, calcOrderAmount, calcOrderYield})
        gcLNKOrder.Size = New Size(1165, 111)
        gcLNKOrder.TabIndex = 30
        gcLNKOrder.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvLNKOrder})
        ' 
        ' gvLNKOrder
        ' 
        gvLNKOrder.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {gccUploadStatus, gccStatus, gccFundCode, gccRepresentative, gccOrderAmount, gccOrderYield, gccWSProfit, gccClientType, gccClientRegion, gccInstructionID, gccLnkTrnID, gccUploaded, gccEmailStatus, gccVetoErr, gccVeto})
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.BackColor = Color.Lime
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = "Uploaded"
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule2.Name = "Format1"
        FormatConditionRuleValue2.Appearance.BackColor = Color.Red
        FormatConditionRuleValue2.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue2.Value1 = "Failed"
        GridFormatRule2.Rule = FormatConditionRuleValue2
        GridFormatRule3.Column = gccWSProfit
        GridFormatRule3.Name = "Format2"
        FormatConditionRuleValue3.Appearance.BackColor = Color.Red
        FormatConditionRuleValue3.Appearance.ForeColor = Color.White
        FormatConditionRuleValue3.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue3.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue3.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue3.Value1 = 0.0R
        GridFormatRule3.Rule = FormatConditionRuleValue3
        GridFormatRule4.Column = gccVeto
        GridFormatRule4.ColumnApplyTo = gccVetoErr
        GridFormatRule4.Name = "Format3"
        FormatConditionRuleValue4.Appearance.BackColor = Color.Red
        FormatConditionRuleValue4.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue4.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue4.Value1 = False
        GridFormatRule4.Rule = FormatConditionRuleValue4
        gvLNKOrder.FormatRules.Add(GridFormatRule1)
        gvLNKOrder.FormatRules.Add(GridFormatRule2)
        gvLNKOrder.FormatRules.Add(GridFormatRule3)
        gvLNKOrder.FormatRules.Add(GridFormatRule4)
        gvLNKOrder.GridControl = gcLNKOrder
        gvLNKOrder.Name = "gvLNKOrder"
        gvLNKOrder.OptionsCustomization.AllowSort = False
        gvLNKOrder.OptionsNavigation.EnterMoveNextColumn = True
        gvLNKOrder.OptionsSelection.EnableAppearanceFocusedRow = False
        gvLNKOrder.OptionsView.ColumnAutoWidth = False
        gvLNKOrder.OptionsView.ShowFooter = True
        gvLNKOrder.OptionsView.ShowGroupPanel = False
        ' 
        ' gccUploadStatus
        ' 
        gccUploadStatus.Caption = "UploadStatus"
        gccUploadStatus.FieldName = "UploadStatus"
        gccUploadStatus.Name = "gccUploadStatus"
        gccUploadStatus.OptionsColumn.AllowEdit = False
        gccUploadStatus.OptionsColumn.ReadOnly = True
        ' 
        ' gccStatus
        ' 
        gccStatus.Caption = "gccStatus"
        gccStatus.FieldName = "Status"
        gccStatus.Name = "gccStatus"
        gccStatus.OptionsColumn.AllowEdit = False
        gccStatus.OptionsColumn.ReadOnly = True
        ' 
        ' gccFundCode
        ' 
        gccFundCode.AppearanceCell.BackColor = Color.LightGoldenrodYellow
        gccFundCode.AppearanceCell.Options.UseBackColor = True
        gccFundCode.Caption = "gccFundCode"
        gccFundCode.ColumnEdit = cmbFundCode
        gccFundCode.FieldName = "qFundCode"
        gccFundCode.Name = "gccFundCode"
        gccFundCode.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "qFundCode", "Total")})
        ' 
        ' cmbFundCode
        ' 
        cmbFundCode.AutoHeight = False
        cmbFundCode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbFundCode.DisplayMember = "FundName"
        cmbFundCode.Name = "cmbFundCode"
        cmbFundCode.NullText = ""
        cmbFundCode.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        cmbFundCode.ValueMember = "qFundCode"
        ' 
        ' gccRepresentative
        ' 
        gccRepresentative.AppearanceCell.BackColor = Color.White
        gccRepresentative.AppearanceCell.Options.UseBackColor = True
        gccRepresentative.Caption = "gccRepresentative"
        gccRepresentative.ColumnEdit = cmbRepresentative
        gccRepresentative.FieldName = "qRepresentativeID"
        gccRepresentative.MinWidth = 50
        gccRepresentative.Name = "gccRepresentative"
        ' 
        ' cmbRepresentative
        ' 
        cmbRepresentative.AutoHeight = False
        cmbRepresentative.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbRepresentative.Name = "cmbRepresentative"
        cmbRepresentative.NullText = ""
        ' 
        ' gccOrderAmount
        ' 
        gccOrderAmount.AppearanceCell.BackColor = Color.LightGoldenrodYellow
        gccOrderAmount.AppearanceCell.Options.UseBackColor = True
        gccOrderAmount.Caption = "gccOrderAmount"
        gccOrderAmount.ColumnEdit = calcOrderAmount
        gccOrderAmount.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        gccOrderAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gccOrderAmount.FieldName = "OrderPrincipalAmt"
        gccOrderAmount.Name = "gccOrderAmount"
        gccOrderAmount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "OrderPrincipalAmt", "{0:n}")})
        ' 
        ' calcOrderAmount
        ' 
        calcOrderAmount.AutoHeight = False
        calcOrderAmount.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        calcOrderAmount.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        calcOrderAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        calcOrderAmount.EditFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        calcOrderAmount.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        calcOrderAmount.Mask.EditMask = "n2"
        calcOrderAmount.Name = "calcOrderAmount"
        ' 
        ' gccOrderYield
        ' 
        gccOrderYield.AppearanceCell.BackColor = Color.LightGoldenrodYellow
        gccOrderYield.AppearanceCell.Options.UseBackColor = True
        gccOrderYield.Caption = "gccOrderYield"
        gccOrderYield.ColumnEdit = calcOrderYield
        gccOrderYield.DisplayFormat.FormatString = "#,##0.0000%;(#,##0.0000)%;0.00%"
        gccOrderYield.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gccOrderYield.FieldName = "OrderYield"
        gccOrderYield.MinWidth = 75
        gccOrderYield.Name = "gccOrderYield"
        ' 
        ' calcOrderYield
        ' 
        calcOrderYield.AutoHeight = False
        calcOrderYield.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        calcOrderYield.DisplayFormat.FormatString = "#,##0.0000%;(#,##0.0000)%;0.00%"
        calcOrderYield.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        calcOrderYield.Mask.EditMask = "p6"
        calcOrderYield.Name = "calcOrderYield"
        ' 
        ' gccClientType
        ' 
        gccClientType.Caption = "gccClientType"
        gccClientType.FieldName = "ClientType"
        gccClientType.Name = "gccClientType"
        gccClientType.OptionsColumn.AllowEdit = False
        gccClientType.OptionsColumn.ReadOnly = True
        ' 
        ' gccClientRegion
        ' 
        gccClientRegion.Caption = "gccClientRegion"
        gccClientRegion.FieldName = "ClientRegion"
        gccClientRegion.Name = "gccClientRegion"
        gccClientRegion.OptionsColumn.AllowEdit = False
        gccClientRegion.OptionsColumn.ReadOnly = True
        ' 
        ' gccInstructionID
        ' 
        gccInstructionID.Caption = "gccInstructionID"
        gccInstructionID.FieldName = "qInstructionID"
        gccInstructionID.Name = "gccInstructionID"
        gccInstructionID.OptionsColumn.AllowEdit = False
        gccInstructionID.OptionsColumn.ReadOnly = True
        ' 
        ' gccLnkTrnID
        ' 
        gccLnkTrnID.Caption = "gccLnkTrnID"
        gccLnkTrnID.FieldName = "qLnkTrnID"
        gccLnkTrnID.Name = "gccLnkTrnID"
        gccLnkTrnID.OptionsColumn.AllowEdit = False
        gccLnkTrnID.OptionsColumn.ReadOnly = True
        ' 
        ' gccUploaded
        ' 
        gccUploaded.Caption = "gccUploaded"
        gccUploaded.FieldName = "Uploaded"
        gccUploaded.Name = "gccUploaded"
        gccUploaded.OptionsColumn.AllowEdit = False
        gccUploaded.OptionsColumn.ReadOnly = True
        ' 
        ' gccEmailStatus
        ' 
        gccEmailStatus.Caption = "gccEmailStatus"
        gccEmailStatus.FieldName = "EmailStatus"
        gccEmailStatus.Name = "gccEmailStatus"
        gccEmailStatus.OptionsColumn.AllowEdit = False
        gccEmailStatus.OptionsColumn.ReadOnly = True
        ' 
        ' PanelControl3
        ' 
        PanelControl3.Appearance.BackColor = Color.FromArgb(CByte(233), CByte(237), CByte(241))
        PanelControl3.Appearance.Options.UseBackColor = True
        PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        PanelControl3.Controls.Add(btnRefresh)
        PanelControl3.Controls.Add(btnList)
        PanelControl3.Controls.Add(btnClear)
        PanelControl3.Controls.Add(btnInstruction)
        PanelControl3.Controls.Add(btnSave)
        PanelControl3.Controls.Add(btnCancel)
        PanelControl3.Dock = DockStyle.Top
        PanelControl3.Location = New Point(0, 266)
        PanelControl3.Name = "PanelControl3"
        PanelControl3.Size = New Size(1169, 64)
        PanelControl3.TabIndex = 95
        ' 
        ' btnRefresh
        ' 
        btnRefresh.Dock = DockStyle.Right
        btnRefresh.ImageOptions.Image = My.Resources.Resources.Fendaren_Refresh_S
        btnRefresh.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        btnRefresh.Location = New Point(872, 2)
        btnRefresh.Margin = New Padding(3, 2, 3, 2)
        btnRefresh.Name = "btnRefresh"
        btnRefresh.Size = New Size(49, 60)
        btnRefresh.TabIndex = 29
        ' 
        ' btnList
        ' 
        btnList.AccessibleRole = AccessibleRole.None
        btnList.Appearance.Options.UseTextOptions = True
        btnList.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        btnList.Dock = DockStyle.Left
        btnList.ImageOptions.Image = My.Resources.Resources.List
        btnList.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        btnList.Location = New Point(115, 2)
        btnList.Name = "btnList"
        btnList.Size = New Size(82, 60)
        btnList.TabIndex = 25
        btnList.Text = "btnList"
        ' 
        ' btnClear
        ' 
        btnClear.AccessibleRole = AccessibleRole.None
        btnClear.Dock = DockStyle.Right
        btnClear.ImageOptions.Image = My.Resources.Resources.Delete
        btnClear.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        btnClear.Location = New Point(921, 2)
        btnClear.Name = "btnClear"
        btnClear.Size = New Size(82, 60)
        btnClear.TabIndex = 26
        btnClear.Text = "btnClear"
        ' 
        ' btnInstruction
        ' 
        btnInstruction.AccessibleRole = AccessibleRole.None
        btnInstruction.Dock = DockStyle.Left
        btnInstruction.ImageOptions.Image = My.Resources.Resources.DerivativeNote
        btnInstruction.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        btnInstruction.Location = New Point(2, 2)
        btnInstruction.Name = "btnInstruction"
        btnInstruction.Size = New Size(113, 60)
        btnInstruction.TabIndex = 24
        btnInstruction.Text = "btnInstruction"
        ' 
        ' btnSave
        ' 
        btnSave.AccessibleRole = AccessibleRole.None
        btnSave.Dock = DockStyle.Right
        btnSave.ImageOptions.Image = My.Resources.Resources.Save
        btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        btnSave.Location = New Point(1003, 2)
        btnSave.Name = "btnSave"
        btnSave.Size = New Size(82, 60)
        btnSave.TabIndex = 27
        btnSave.Text = "btnSave"
        ' 
        ' btnCancel
        ' 
        btnCancel.AccessibleRole = AccessibleRole.None
        btnCancel.Dock = DockStyle.Right
        btnCancel.ImageOptions.Image = My.Resources.Resources.Cancel
        btnCancel.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        btnCancel.Location = New Point(1085, 2)
        btnCancel.Name = "btnCancel"
        btnCancel.Size = New Size(82, 60)
        btnCancel.TabIndex = 28
        btnCancel.Text = "btnCancel"
        ' 
        ' txtTenor
        ' 
        txtTenor.Location = New Point(576, 85)
        txtTenor.Name = "txtTenor"
        txtTenor.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        txtTenor.Properties.Appearance.Options.UseBackColor = True
        txtTenor.Properties.Mask.EditMask = "n0"
        txtTenor.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        txtTenor.Size = New Size(150, 20)
        txtTenor.TabIndex = 12
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "Please Enter Tenor"
        dvpDCIOrder.SetValidationRule(txtTenor, ConditionValidationRule1)
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "Please Enter Tenor"
        dvpLNKOrder.SetValidationRule(txtTenor, ConditionValidationRule2)
        ' 
        ' cmbCurrencyPair
        ' 
        cmbCurrencyPair.Location = New Point(151, 15)
        cmbCurrencyPair.Name = "cmbCurrencyPair"
        cmbCurrencyPair.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        cmbCurrencyPair.Properties.Appearance.Options.UseBackColor = True
        cmbCurrencyPair.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Up)})
        cmbCurrencyPair.Properties.DropDownRows = 8
        cmbCurrencyPair.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        cmbCurrencyPair.Properties.HotTrackItems = False
        cmbCurrencyPair.Properties.NullText = ""
        cmbCurrencyPair.Properties.PopupWidth = 350
        cmbCurrencyPair.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        cmbCurrencyPair.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        cmbCurrencyPair.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        cmbCurrencyPair.Size = New Size(150, 20)
        cmbCurrencyPair.TabIndex = 5
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "Please Enter Currency Pair"
        dvpDCIOrder.SetValidationRule(cmbCurrencyPair, ConditionValidationRule3)
        ' 
        ' cmbBaseCurr
        ' 
        cmbBaseCurr.Location = New Point(151, 41)
        cmbBaseCurr.Name = "cmbBaseCurr"
        cmbBaseCurr.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        cmbBaseCurr.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem1.Text = "Financial Institution"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click to view Financial Institution."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        cmbBaseCurr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(EditorButtonImageOptions1, DevExpress.XtraEditors.Controls.ButtonPredefines.Close, SuperToolTip1)})
        cmbBaseCurr.Properties.DropDownRows = 8
        cmbBaseCurr.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        cmbBaseCurr.Properties.HotTrackItems = False
        cmbBaseCurr.Properties.NullText = ""
        cmbBaseCurr.Properties.PopupWidth = 350
        cmbBaseCurr.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        cmbBaseCurr.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        cmbBaseCurr.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        cmbBaseCurr.Size = New Size(150, 20)
        cmbBaseCurr.TabIndex = 6
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "Please Enter Base Currency"
        dvpDCIOrder.SetValidationRule(cmbBaseCurr, ConditionValidationRule4)
        ' 
        ' cmbExcelBasis
        ' 
        cmbExcelBasis.Location = New Point(960, 109)
        cmbExcelBasis.Name = "cmbExcelBasis"
        cmbExcelBasis.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        cmbExcelBasis.Properties.Appearance.Options.UseBackColor = True
        cmbExcelBasis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbExcelBasis.Properties.Items.AddRange(New Object() {"0 - 30 / 360 US (NASD)", "1 - Actual / Actual", "2 - Actual / 360", "3 - Actual / 365", "4 - 30 / 360 Euro"})
        cmbExcelBasis.Size = New Size(149, 20)
        cmbExcelBasis.TabIndex = 17
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        dvpLNKOrder.SetValidationRule(cmbExcelBasis, ConditionValidationRule5)
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        dvpDCIOrder.SetValidationRule(cmbExcelBasis, ConditionValidationRule6)
        ' 
        ' cmbUnderlyingAsset
        ' 
        cmbUnderlyingAsset.Location = New Point(155, 12)
        cmbUnderlyingAsset.Name = "cmbUnderlyingAsset"
        cmbUnderlyingAsset.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        cmbUnderlyingAsset.Properties.Appearance.Options.UseBackColor = True
        cmbUnderlyingAsset.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        cmbUnderlyingAsset.Properties.DropDownRows = 8
        cmbUnderlyingAsset.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        cmbUnderlyingAsset.Properties.HotTrackItems = False
        cmbUnderlyingAsset.Properties.NullText = ""
        cmbUnderlyingAsset.Properties.PopupWidth = 350
        cmbUnderlyingAsset.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        cmbUnderlyingAsset.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        cmbUnderlyingAsset.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        cmbUnderlyingAsset.Size = New Size(151, 20)
        cmbUnderlyingAsset.TabIndex = 2
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "Please Enter Underlying Asset"
        dvpLNKOrder.SetValidationRule(cmbUnderlyingAsset, ConditionValidationRule7)
        ' 
        ' cmbSettCurr
        ' 
        cmbSettCurr.Location = New Point(155, 38)
        cmbSettCurr.Name = "cmbSettCurr"
        cmbSettCurr.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        cmbSettCurr.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem2.Text = "Financial Institution"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Click to view Financial Institution."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        cmbSettCurr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(EditorButtonImageOptions2, DevExpress.XtraEditors.Controls.ButtonPredefines.Close, SuperToolTip2)})
        cmbSettCurr.Properties.DropDownRows = 8
        cmbSettCurr.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        cmbSettCurr.Properties.HotTrackItems = False
        cmbSettCurr.Properties.NullText = ""
        cmbSettCurr.Properties.PopupWidth = 350
        cmbSettCurr.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        cmbSettCurr.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        cmbSettCurr.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        cmbSettCurr.Size = New Size(151, 20)
        cmbSettCurr.TabIndex = 3
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "Please Enter Settlement Currency"
        dvpLNKOrder.SetValidationRule(cmbSettCurr, ConditionValidationRule8)
        ' 
        ' grpDCIDetails
        ' 
        grpDCIDetails.AppearanceCaption.Font = New Font("Tahoma", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        grpDCIDetails.AppearanceCaption.Options.UseFont = True
        grpDCIDetails.Controls.Add(xtcLnkOrder)
        grpDCIDetails.Dock = DockStyle.Top
        grpDCIDetails.Location = New Point(0, 0)
        grpDCIDetails.Name = "grpDCIDetails"
        grpDCIDetails.Size = New Size(1169, 266)
        grpDCIDetails.TabIndex = 96
        grpDCIDetails.Text = "grpDCIDetails"
        ' 
        ' xtcLnkOrder
        ' 
        xtcLnkOrder.Controls.Add(calcLNPrice)
        xtcLnkOrder.Controls.Add(lblLNPrice)
        xtcLnkOrder.Controls.Add(cmbExcelBasis)
        xtcLnkOrder.Controls.Add(LblExcelBasis)
        xtcLnkOrder.Controls.Add(rdgLinkedType)
        xtcLnkOrder.Controls.Add(xtcLinkedType)
        xtcLnkOrder.Controls.Add(mmRemakrs)
        xtcLnkOrder.Controls.Add(lblTradeDate)
        xtcLnkOrder.Controls.Add(grpOtherDetails)
        xtcLnkOrder.Controls.Add(lblSpotPrice)
        xtcLnkOrder.Controls.Add(lblRemarks)
        xtcLnkOrder.Controls.Add(lblTenor)
        xtcLnkOrder.Controls.Add(lblPipSpread)
        xtcLnkOrder.Controls.Add(calcStrikePrice)
        xtcLnkOrder.Controls.Add(lblStrikePrice)
        xtcLnkOrder.Controls.Add(calcPipSpread)
        xtcLnkOrder.Controls.Add(dtpTradeDate)
        xtcLnkOrder.Controls.Add(cmbCP)
        xtcLnkOrder.Controls.Add(lblPrincipalAmt)
        xtcLnkOrder.Controls.Add(lblCP)
        xtcLnkOrder.Controls.Add(txtTreasuryDealer)
        xtcLnkOrder.Controls.Add(txtTenor)
        xtcLnkOrder.Controls.Add(lblTreasuryDealer)
        xtcLnkOrder.Controls.Add(lblWSYield)
        xtcLnkOrder.Controls.Add(calcPrincipalAmt)
        xtcLnkOrder.Controls.Add(calcSpotPrice)
        xtcLnkOrder.Controls.Add(txtPrincipalCurr)
        xtcLnkOrder.Controls.Add(calcWSYield)
        xtcLnkOrder.Dock = DockStyle.Fill
        xtcLnkOrder.Location = New Point(2, 20)
        xtcLnkOrder.Name = "xtcLnkOrder"
        xtcLnkOrder.Size = New Size(1165, 244)
        xtcLnkOrder.TabIndex = 219
        ' 
        ' calcLNPrice
        ' 
        calcLNPrice.Location = New Point(576, 109)
        calcLNPrice.Name = "calcLNPrice"
        calcLNPrice.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        calcLNPrice.Properties.Appearance.Options.UseBackColor = True
        calcLNPrice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        calcLNPrice.Properties.DisplayFormat.FormatString = "#,##0.0000%;(#,##0.0000)%;0.0000%"
        calcLNPrice.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        calcLNPrice.Properties.Mask.EditMask = "p8"
        calcLNPrice.Size = New Size(150, 20)
        calcLNPrice.TabIndex = 13
        ' 
        ' lblLNPrice
        ' 
        lblLNPrice.Location = New Point(405, 112)
        lblLNPrice.Name = "lblLNPrice"
        lblLNPrice.Size = New Size(45, 13)
        lblLNPrice.TabIndex = 235
        lblLNPrice.Text = "lblLNPrice"
        ' 
        ' LblExcelBasis
        ' 
        LblExcelBasis.Appearance.ForeColor = Color.Black
        LblExcelBasis.Appearance.Options.UseForeColor = True
        LblExcelBasis.Location = New Point(809, 112)
        LblExcelBasis.Name = "LblExcelBasis"
        LblExcelBasis.Size = New Size(62, 13)
        LblExcelBasis.TabIndex = 220
        LblExcelBasis.Text = "LblExcelBasis"
        ' 
        ' rdgLinkedType
        ' 
        rdgLinkedType.Location = New Point(25, 10)
        rdgLinkedType.Name = "rdgLinkedType"
        rdgLinkedType.Properties.Appearance.BackColor = Color.Transparent
        rdgLinkedType.Properties.Appearance.Options.UseBackColor = True
        rdgLinkedType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("LNK", "rdgLinkedNote"), New DevExpress.XtraEditors.Controls.RadioGroupItem("DCI", "rdgDCI")})
        rdgLinkedType.Size = New Size(328, 26)
        rdgLinkedType.TabIndex = 0
        ' 
        ' xtcLinkedType
        ' 
        xtcLinkedType.Location = New Point(25, 39)
        xtcLinkedType.Name = "xtcLinkedType"
        xtcLinkedType.SelectedTabPage = xtpLinkedNote
        xtcLinkedType.Size = New Size(333, 172)
        xtcLinkedType.TabIndex = 1
        xtcLinkedType.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {xtpLinkedNote, xtpDCI})
        ' 
        ' xtpLinkedNote
        ' 
        xtpLinkedNote.Controls.Add(lblPriceMultiple)
        xtpLinkedNote.Controls.Add(calcPriceMultiple)
        xtpLinkedNote.Controls.Add(lblUnderlyingAsset)
        xtpLinkedNote.Controls.Add(cmbUnderlyingAsset)
        xtpLinkedNote.Controls.Add(cmbSettCurr)
        xtpLinkedNote.Controls.Add(lblSettleCurr)
        xtpLinkedNote.Name = "xtpLinkedNote"
        xtpLinkedNote.Size = New Size(327, 144)
        xtpLinkedNote.Text = "xtpLinkedNote"
        ' 
        ' lblPriceMultiple
        ' 
        lblPriceMultiple.Location = New Point(16, 71)
        lblPriceMultiple.Name = "lblPriceMultiple"
        lblPriceMultiple.Size = New Size(69, 13)
        lblPriceMultiple.TabIndex = 231
        lblPriceMultiple.Text = "lblPriceMultiple"
        ' 
        ' calcPriceMultiple
        ' 
        calcPriceMultiple.Location = New Point(155, 64)
        calcPriceMultiple.Name = "calcPriceMultiple"
        calcPriceMultiple.Properties.Appearance.BackColor = Color.White
        calcPriceMultiple.Properties.Appearance.Options.UseBackColor = True
        calcPriceMultiple.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        calcPriceMultiple.Properties.DisplayFormat.FormatString = "f4"
        calcPriceMultiple.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        calcPriceMultiple.Properties.Mask.EditMask = "f12"
        calcPriceMultiple.Size = New Size(151, 20)
        calcPriceMultiple.TabIndex = 4
        ' 
        ' lblUnderlyingAsset
        ' 
        lblUnderlyingAsset.Location = New Point(16, 19)
        lblUnderlyingAsset.Name = "lblUnderlyingAsset"
        lblUnderlyingAsset.Size = New Size(88, 13)
        lblUnderlyingAsset.TabIndex = 220
        lblUnderlyingAsset.Text = "lblUnderlyingAsset"
        ' 
        ' lblSettleCurr
        ' 
        lblSettleCurr.Location = New Point(16, 45)
        lblSettleCurr.Name = "lblSettleCurr"
        lblSettleCurr.Size = New Size(59, 13)
        lblSettleCurr.TabIndex = 222
        lblSettleCurr.Text = "lblSettleCurr"
        ' 
        ' xtpDCI
        ' 
        xtpDCI.Controls.Add(lblCurrencyPair)
        xtpDCI.Controls.Add(cmbBaseCurr)
        xtpDCI.Controls.Add(cmbCurrencyPair)
        xtpDCI.Controls.Add(lblBaseCurrency)
        xtpDCI.Controls.Add(lblAltCurrency)
        xtpDCI.Controls.Add(txtAltCurrency)
        xtpDCI.Name = "xtpDCI"
        xtpDCI.Size = New Size(327, 144)
        xtpDCI.Text = "xtpDCI"
        ' 
        ' lblCurrencyPair
        ' 
        lblCurrencyPair.Location = New Point(16, 18)
        lblCurrencyPair.Name = "lblCurrencyPair"
        lblCurrencyPair.Size = New Size(72, 13)
        lblCurrencyPair.TabIndex = 210
        lblCurrencyPair.Text = "lblCurrencyPair"
        ' 
        ' lblBaseCurrency
        ' 
        lblBaseCurrency.Location = New Point(16, 41)
        lblBaseCurrency.Name = "lblBaseCurrency"
        lblBaseCurrency.Size = New Size(77, 13)
        lblBaseCurrency.TabIndex = 177
        lblBaseCurrency.Text = "lblBaseCurrency"
        ' 
        ' lblAltCurrency
        ' 
        lblAltCurrency.Location = New Point(16, 66)
        lblAltCurrency.Name = "lblAltCurrency"
        lblAltCurrency.Size = New Size(67, 13)
        lblAltCurrency.TabIndex = 178
        lblAltCurrency.Text = "lblAltCurrency"
        ' 
        ' txtAltCurrency
        ' 
        txtAltCurrency.Location = New Point(151, 66)
        txtAltCurrency.Name = "txtAltCurrency"
        txtAltCurrency.Properties.Appearance.BackColor = Color.WhiteSmoke
        txtAltCurrency.Properties.Appearance.Options.UseBackColor = True
        txtAltCurrency.Size = New Size(150, 20)
        txtAltCurrency.TabIndex = 7
        ' 
        ' mmRemakrs
        ' 
        mmRemakrs.Location = New Point(576, 206)
        mmRemakrs.Name = "mmRemakrs"
        mmRemakrs.Size = New Size(533, 31)
        mmRemakrs.TabIndex = 20
        ' 
        ' lblTradeDate
        ' 
        lblTradeDate.Location = New Point(405, 15)
        lblTradeDate.Name = "lblTradeDate"
        lblTradeDate.Size = New Size(61, 13)
        lblTradeDate.TabIndex = 180
        lblTradeDate.Text = "lblTradeDate"
        ' 
        ' grpOtherDetails
        ' 
        grpOtherDetails.Controls.Add(txtLnkOrderID)
        grpOtherDetails.Controls.Add(txtDealer)
        grpOtherDetails.Controls.Add(lblDealer)
        grpOtherDetails.Controls.Add(lblOrderID)
        grpOtherDetails.Controls.Add(lblDealerName)
        grpOtherDetails.Controls.Add(lblStockCode)
        grpOtherDetails.Controls.Add(txtStockCode)
        grpOtherDetails.Location = New Point(791, 3)
        grpOtherDetails.Name = "grpOtherDetails"
        grpOtherDetails.Size = New Size(340, 102)
        grpOtherDetails.TabIndex = 20
        grpOtherDetails.Text = "grpOtherDetails"
        ' 
        ' txtLnkOrderID
        ' 
        txtLnkOrderID.Location = New Point(169, 30)
        txtLnkOrderID.Name = "txtLnkOrderID"
        txtLnkOrderID.Properties.Appearance.BackColor = Color.WhiteSmoke
        txtLnkOrderID.Properties.Appearance.Options.UseBackColor = True
        txtLnkOrderID.Properties.ReadOnly = True
        txtLnkOrderID.Size = New Size(149, 20)
        txtLnkOrderID.TabIndex = 21
        ' 
        ' txtDealer
        ' 
        txtDealer.Location = New Point(169, 54)
        txtDealer.Name = "txtDealer"
        txtDealer.Properties.Appearance.BackColor = Color.WhiteSmoke
        txtDealer.Properties.Appearance.Options.UseBackColor = True
        txtDealer.Properties.ReadOnly = True
        txtDealer.Size = New Size(149, 20)
        txtDealer.TabIndex = 22
        ' 
        ' lblDealer
        ' 
        lblDealer.Location = New Point(18, 54)
        lblDealer.Name = "lblDealer"
        lblDealer.Size = New Size(41, 13)
        lblDealer.TabIndex = 189
        lblDealer.Text = "lblDealer"
        ' 
        ' lblOrderID
        ' 
        lblOrderID.Location = New Point(18, 28)
        lblOrderID.Name = "lblOrderID"
        lblOrderID.Size = New Size(49, 13)
        lblOrderID.TabIndex = 214
        lblOrderID.Text = "lblOrderID"
        ' 
        ' lblDealerName
        ' 
        lblDealerName.Appearance.Font = New Font("Tahoma", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lblDealerName.Appearance.Options.UseFont = True
        lblDealerName.Location = New Point(214, 46)
        lblDealerName.Name = "lblDealerName"
        lblDealerName.Size = New Size(0, 16)
        lblDealerName.TabIndex = 212
        ' 
        ' lblStockCode
        ' 
        lblStockCode.Location = New Point(18, 80)
        lblStockCode.Name = "lblStockCode"
        lblStockCode.Size = New Size(61, 13)
        lblStockCode.TabIndex = 205
        lblStockCode.Text = "lblStockCode"
        ' 
        ' txtStockCode
        ' 
        txtStockCode.Location = New Point(169, 77)
        txtStockCode.Name = "txtStockCode"
        txtStockCode.Properties.Appearance.BackColor = Color.WhiteSmoke
        txtStockCode.Properties.Appearance.Options.UseBackColor = True
        txtStockCode.Properties.ReadOnly = True
        txtStockCode.Size = New Size(149, 20)
        txtStockCode.TabIndex = 23
        ' 
        ' lblSpotPrice
        ' 
        lblSpotPrice.Location = New Point(405, 136)
        lblSpotPrice.Name = "lblSpotPrice"
        lblSpotPrice.Size = New Size(55, 13)
        lblSpotPrice.TabIndex = 182
        lblSpotPrice.Text = "lblSpotPrice"
        ' 
        ' lblRemarks
        ' 
        lblRemarks.Location = New Point(405, 208)
        lblRemarks.Name = "lblRemarks"
        lblRemarks.Size = New Size(51, 13)
        lblRemarks.TabIndex = 190
        lblRemarks.Text = "lblRemarks"
        ' 
        ' lblTenor
        ' 
        lblTenor.Location = New Point(405, 88)
        lblTenor.Name = "lblTenor"
        lblTenor.Size = New Size(38, 13)
        lblTenor.TabIndex = 201
        lblTenor.Text = "lblTenor"
        ' 
        ' lblPipSpread
        ' 
        lblPipSpread.Location = New Point(405, 183)
        lblPipSpread.Name = "lblPipSpread"
        lblPipSpread.Size = New Size(58, 13)
        lblPipSpread.TabIndex = 186
        lblPipSpread.Text = "lblPipSpread"
        ' 
        ' calcStrikePrice
        ' 
        calcStrikePrice.Location = New Point(576, 157)
        calcStrikePrice.Name = "calcStrikePrice"
        calcStrikePrice.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        calcStrikePrice.Properties.Appearance.Options.UseBackColor = True
        calcStrikePrice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        calcStrikePrice.Properties.DisplayFormat.FormatString = "n4"
        calcStrikePrice.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        calcStrikePrice.Properties.Mask.EditMask = "f8"
        calcStrikePrice.Size = New Size(150, 20)
        calcStrikePrice.TabIndex = 15
        ' 
        ' lblStrikePrice
        ' 
        lblStrikePrice.Location = New Point(405, 160)
        lblStrikePrice.Name = "lblStrikePrice"
        lblStrikePrice.Size = New Size(60, 13)
        lblStrikePrice.TabIndex = 209
        lblStrikePrice.Text = "lblStrikePrice"
        ' 
        ' calcPipSpread
        ' 
        calcPipSpread.Location = New Point(576, 180)
        calcPipSpread.Name = "calcPipSpread"
        calcPipSpread.Properties.Appearance.BackColor = Color.WhiteSmoke
        calcPipSpread.Properties.Appearance.Options.UseBackColor = True
        calcPipSpread.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        calcPipSpread.Properties.DisplayFormat.FormatString = "#,##0.00;-#,##0.00;0.00"
        calcPipSpread.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        calcPipSpread.Properties.Mask.EditMask = "n"
        calcPipSpread.Properties.ReadOnly = True
        calcPipSpread.Size = New Size(150, 20)
        calcPipSpread.TabIndex = 16
        ' 
        ' dtpTradeDate
        ' 
        dtpTradeDate.EditValue = Nothing
        dtpTradeDate.Location = New Point(576, 12)
        dtpTradeDate.Name = "dtpTradeDate"
        dtpTradeDate.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        dtpTradeDate.Properties.Appearance.Options.UseBackColor = True
        dtpTradeDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtpTradeDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        dtpTradeDate.Size = New Size(150, 20)
        dtpTradeDate.TabIndex = 8
        ' 
        ' cmbCP
        ' 
        cmbCP.Location = New Point(960, 133)
        cmbCP.Name = "cmbCP"
        cmbCP.Properties.Appearance.BackColor = Color.White
        cmbCP.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem3.Text = "Fund Code"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Click to view Fund Code." & vbCrLf
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        cmbCP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(EditorButtonImageOptions3, DevExpress.XtraEditors.Controls.ButtonPredefines.Close, SuperToolTip3)})
        cmbCP.Properties.DropDownRows = 8
        cmbCP.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        cmbCP.Properties.HotTrackItems = False
        cmbCP.Properties.NullText = ""
        cmbCP.Properties.PopupWidth = 350
        cmbCP.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        cmbCP.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        cmbCP.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        cmbCP.Size = New Size(150, 20)
        cmbCP.TabIndex = 18
        ' 
        ' lblPrincipalAmt
        ' 
        lblPrincipalAmt.Location = New Point(405, 40)
        lblPrincipalAmt.Name = "lblPrincipalAmt"
        lblPrincipalAmt.Size = New Size(68, 13)
        lblPrincipalAmt.TabIndex = 184
        lblPrincipalAmt.Text = "lblPrincipalAmt"
        ' 
        ' lblCP
        ' 
        lblCP.Location = New Point(809, 136)
        lblCP.Name = "lblCP"
        lblCP.Size = New Size(23, 13)
        lblCP.TabIndex = 196
        lblCP.Text = "lblCP"
        ' 
        ' txtTreasuryDealer
        ' 
        txtTreasuryDealer.Location = New Point(960, 156)
        txtTreasuryDealer.Name = "txtTreasuryDealer"
        txtTreasuryDealer.Properties.Appearance.BackColor = Color.White
        txtTreasuryDealer.Properties.Appearance.Options.UseBackColor = True
        txtTreasuryDealer.Size = New Size(150, 20)
        txtTreasuryDealer.TabIndex = 19
        ' 
        ' lblTreasuryDealer
        ' 
        lblTreasuryDealer.Location = New Point(809, 159)
        lblTreasuryDealer.Name = "lblTreasuryDealer"
        lblTreasuryDealer.Size = New Size(84, 13)
        lblTreasuryDealer.TabIndex = 218
        lblTreasuryDealer.Text = "lblTreasuryDealer"
        ' 
        ' lblWSYield
        ' 
        lblWSYield.Location = New Point(405, 64)
        lblWSYield.Name = "lblWSYield"
        lblWSYield.Size = New Size(48, 13)
        lblWSYield.TabIndex = 200
        lblWSYield.Text = "lblWSYield"
        ' 
        ' calcPrincipalAmt
        ' 
        calcPrincipalAmt.Location = New Point(576, 37)
        calcPrincipalAmt.Name = "calcPrincipalAmt"
        calcPrincipalAmt.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        calcPrincipalAmt.Properties.Appearance.Options.UseBackColor = True
        calcPrincipalAmt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        calcPrincipalAmt.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        calcPrincipalAmt.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        calcPrincipalAmt.Properties.EditFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        calcPrincipalAmt.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        calcPrincipalAmt.Properties.Mask.EditMask = "n2"
        calcPrincipalAmt.Size = New Size(150, 20)
        calcPrincipalAmt.TabIndex = 10
        ' 
        ' calcSpotPrice
        ' 
        calcSpotPrice.Location = New Point(576, 133)
        calcSpotPrice.Name = "calcSpotPrice"
        calcSpotPrice.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        calcSpotPrice.Properties.Appearance.Options.UseBackColor = True
        calcSpotPrice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        calcSpotPrice.Properties.DisplayFormat.FormatString = "n4"
        calcSpotPrice.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        calcSpotPrice.Properties.Mask.EditMask = "f8"
        calcSpotPrice.Size = New Size(150, 20)
        calcSpotPrice.TabIndex = 14
        ' 
        ' txtPrincipalCurr
        ' 
        txtPrincipalCurr.Enabled = False
        txtPrincipalCurr.Location = New Point(530, 37)
        txtPrincipalCurr.Name = "txtPrincipalCurr"
        txtPrincipalCurr.Properties.Appearance.BackColor = Color.WhiteSmoke
        txtPrincipalCurr.Properties.Appearance.Options.UseBackColor = True
        txtPrincipalCurr.Properties.ReadOnly = True
        txtPrincipalCurr.Size = New Size(40, 20)
        txtPrincipalCurr.TabIndex = 9
        ' 
        ' calcWSYield
        ' 
        calcWSYield.Location = New Point(576, 61)
        calcWSYield.Name = "calcWSYield"
        calcWSYield.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        calcWSYield.Properties.Appearance.Options.UseBackColor = True
        calcWSYield.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        calcWSYield.Properties.DisplayFormat.FormatString = "#,##0.0000%;(#,##0.0000)%;0.0000%"
        calcWSYield.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        calcWSYield.Properties.Mask.EditMask = "p6"
        calcWSYield.Size = New Size(150, 20)
        calcWSYield.TabIndex = 11
        ' 
        ' grpOrderAllo
        ' 
        grpOrderAllo.Controls.Add(gcLNKOrder)
        grpOrderAllo.Dock = DockStyle.Fill
        grpOrderAllo.Location = New Point(0, 330)
        grpOrderAllo.Name = "grpOrderAllo"
        grpOrderAllo.Size = New Size(1169, 133)
        grpOrderAllo.TabIndex = 29
        grpOrderAllo.Text = "grpOrderAllo"
        ' 
        ' UcRDLNKOrder
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        Controls.Add(grpOrderAllo)
        Controls.Add(PanelControl3)
        Controls.Add(grpDCIDetails)
        Name = "UcRDLNKOrder"
        Size = New Size(1169, 463)
        CType(gcLNKOrder, ComponentModel.ISupportInitialize).EndInit()
        CType(gvLNKOrder, ComponentModel.ISupportInitialize).EndInit()
        CType(cmbFundCode, ComponentModel.ISupportInitialize).EndInit()
        CType(cmbRepresentative, ComponentModel.ISupportInitialize).EndInit()
        CType(calcOrderAmount, ComponentModel.ISupportInitialize).EndInit()
        CType(calcOrderYield, ComponentModel.ISupportInitialize).EndInit()
        CType(PanelControl3, ComponentModel.ISupportInitialize).EndInit()
        PanelControl3.ResumeLayout(False)
        CType(dvpDCIOrder, ComponentModel.ISupportInitialize).EndInit()
        CType(txtTenor.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(cmbCurrencyPair.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(cmbBaseCurr.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(cmbExcelBasis.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(cmbUnderlyingAsset.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(cmbSettCurr.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(grpDCIDetails, ComponentModel.ISupportInitialize).EndInit()
        grpDCIDetails.ResumeLayout(False)
        xtcLnkOrder.ResumeLayout(False)
        xtcLnkOrder.PerformLayout()
        CType(calcLNPrice.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(rdgLinkedType.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(xtcLinkedType, ComponentModel.ISupportInitialize).EndInit()
        xtcLinkedType.ResumeLayout(False)
        xtpLinkedNote.ResumeLayout(False)
        xtpLinkedNote.PerformLayout()
        CType(calcPriceMultiple.Properties, ComponentModel.ISupportInitialize).EndInit()
        xtpDCI.ResumeLayout(False)
        xtpDCI.PerformLayout()
        CType(txtAltCurrency.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(mmRemakrs.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(grpOtherDetails, ComponentModel.ISupportInitialize).EndInit()
        grpOtherDetails.ResumeLayout(False)
        grpOtherDetails.PerformLayout()
        CType(txtLnkOrderID.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtDealer.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtStockCode.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(calcStrikePrice.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(calcPipSpread.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(dtpTradeDate.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).EndInit()
        CType(dtpTradeDate.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(cmbCP.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtTreasuryDealer.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(calcPrincipalAmt.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(calcSpotPrice.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtPrincipalCurr.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(calcWSYield.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(dvpLNKOrder, ComponentModel.ISupportInitialize).EndInit()
        CType(grpOrderAllo, ComponentModel.ISupportInitialize).EndInit()
        grpOrderAllo.ResumeLayout(False)
        ResumeLayout(False)
    End Sub

End Class
