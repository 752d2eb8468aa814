Partial Class UCRDLNKDealEntry
    Inherits DevExpress.XtraEditors.XtraUserControl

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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule8 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule9 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule10 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule11 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule12 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule13 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule14 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule15 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule16 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule17 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule18 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule19 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule20 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule21 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule22 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule23 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule24 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule3 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue3 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule4 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue4 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.gccUploadStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccWSProfit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccVeto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccVetoErr = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dvpDCI = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.cmbCP = New FendarenControls.FendarenLookUpEdit()
        Me.txtTenor = New DevExpress.XtraEditors.TextEdit()
        Me.calcPrincipalAmt = New DevExpress.XtraEditors.CalcEdit()
        Me.calcYTBank = New DevExpress.XtraEditors.CalcEdit()
        Me.cmbBaseCurr = New FendarenControls.FendarenLookUpEdit()
        Me.cmbCurrencyPair = New FendarenControls.FendarenLookUpEdit()
        Me.txtStockCode = New DevExpress.XtraEditors.TextEdit()
        Me.txtValCode = New DevExpress.XtraEditors.TextEdit()
        Me.cmbExcelBasis = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.calcStrikePrice = New DevExpress.XtraEditors.CalcEdit()
        Me.calcLNPrice = New DevExpress.XtraEditors.CalcEdit()
        Me.calcIntAmount = New DevExpress.XtraEditors.CalcEdit()
        Me.calcUnderlyingUnit = New DevExpress.XtraEditors.CalcEdit()
        Me.grpDCIDetails = New DevExpress.XtraEditors.GroupControl()
        Me.xtsLinkedNote = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.rdgTranType = New DevExpress.XtraEditors.RadioGroup()
        Me.LblTranType = New DevExpress.XtraEditors.LabelControl()
        Me.rdgLinkedType = New DevExpress.XtraEditors.RadioGroup()
        Me.mmRemarks = New DevExpress.XtraEditors.MemoEdit()
        Me.xtcLinkedType = New DevExpress.XtraTab.XtraTabControl()
        Me.xtpLinkedNote = New DevExpress.XtraTab.XtraTabPage()
        Me.lblParticipateRate = New DevExpress.XtraEditors.LabelControl()
        Me.calcParticipateRate = New DevExpress.XtraEditors.CalcEdit()
        Me.cmbUnderlyingAsset = New FendarenControls.FendarenLookUpEdit()
        Me.lblUnderlyingAsset = New DevExpress.XtraEditors.LabelControl()
        Me.lblSettleCurr = New DevExpress.XtraEditors.LabelControl()
        Me.cmbSettCurr = New FendarenControls.FendarenLookUpEdit()
        Me.xtpDCI = New DevExpress.XtraTab.XtraTabPage()
        Me.lblCurrencyPair = New DevExpress.XtraEditors.LabelControl()
        Me.lblBaseCurrency = New DevExpress.XtraEditors.LabelControl()
        Me.lblAlternateCurrency = New DevExpress.XtraEditors.LabelControl()
        Me.txtAltCurrency = New DevExpress.XtraEditors.TextEdit()
        Me.lblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.lblRemarks = New DevExpress.XtraEditors.LabelControl()
        Me.txtTreasuryDealer = New DevExpress.XtraEditors.TextEdit()
        Me.lblTreasuryDealer = New DevExpress.XtraEditors.LabelControl()
        Me.lblCP = New DevExpress.XtraEditors.LabelControl()
        Me.LblValCode = New DevExpress.XtraEditors.LabelControl()
        Me.gbRateAmount = New DevExpress.XtraEditors.GroupControl()
        Me.lblUnderlyingUnit = New DevExpress.XtraEditors.LabelControl()
        Me.lblMaturityProfit = New DevExpress.XtraEditors.LabelControl()
        Me.lblPipSpread = New DevExpress.XtraEditors.LabelControl()
        Me.pcExpiry = New DevExpress.XtraEditors.PanelControl()
        Me.chkFXConv = New DevExpress.XtraEditors.CheckEdit()
        Me.lblExpiryRate = New DevExpress.XtraEditors.LabelControl()
        Me.calcExpiryRate = New DevExpress.XtraEditors.CalcEdit()
        Me.calcPipSpread = New DevExpress.XtraEditors.CalcEdit()
        Me.lblSpotRate = New DevExpress.XtraEditors.LabelControl()
        Me.calcSpotPrice = New DevExpress.XtraEditors.CalcEdit()
        Me.lblLNPrice = New DevExpress.XtraEditors.LabelControl()
        Me.lblExcelBasis = New DevExpress.XtraEditors.LabelControl()
        Me.txtPrincipalCurr = New DevExpress.XtraEditors.TextEdit()
        Me.lblPrincipalAmt = New DevExpress.XtraEditors.LabelControl()
        Me.lblStrikePrice = New DevExpress.XtraEditors.LabelControl()
        Me.lblYTBank = New DevExpress.XtraEditors.LabelControl()
        Me.gbDateDetails = New DevExpress.XtraEditors.GroupControl()
        Me.lblTradeDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpStartSettleDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtpPlaceAccDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtpTradeDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblExpiryDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblStartSettleDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblMatureAccDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpExpiryDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtpMaturityDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblTenor = New DevExpress.XtraEditors.LabelControl()
        Me.lblMaturityDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblPlaceAccDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpMatAccDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblDealID = New DevExpress.XtraEditors.LabelControl()
        Me.lblDealerName = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.btnListHolding = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.lblDealIDDesc = New DevExpress.XtraEditors.LabelControl()
        Me.lblDealerDesc = New DevExpress.XtraEditors.LabelControl()
        Me.btnReverse = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnClear = New DevExpress.XtraEditors.SimpleButton()
        Me.btnList = New DevExpress.XtraEditors.SimpleButton()
        Me.btnInstruction = New DevExpress.XtraEditors.SimpleButton()
        Me.gcLNKDeal = New DevExpress.XtraGrid.GridControl()
        Me.gvLNKDeal = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmbFundCode = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.gccRepresentative = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmbRepresentative = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.gccAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.calcAmount = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.gccYield = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.calcYield = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.gccIntReceived = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CalcIntReceived = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.gccInvAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccUnderlyingUnit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccClientType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccClientRegion = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccInstructionID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccLnkTrnID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccUploaded = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccEmailStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccExchgRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccHandlingFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccHandlingRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.dvpLNK = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.dvpDCI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTenor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcPrincipalAmt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcYTBank.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBaseCurr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCurrencyPair.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtValCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbExcelBasis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcStrikePrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcLNPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcIntAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcUnderlyingUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpDCIDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDCIDetails.SuspendLayout()
        Me.xtsLinkedNote.SuspendLayout()
        CType(Me.rdgTranType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdgLinkedType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mmRemarks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xtcLinkedType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xtcLinkedType.SuspendLayout()
        Me.xtpLinkedNote.SuspendLayout()
        CType(Me.calcParticipateRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbUnderlyingAsset.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSettCurr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xtpDCI.SuspendLayout()
        CType(Me.txtAltCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTreasuryDealer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbRateAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbRateAmount.SuspendLayout()
        CType(Me.pcExpiry, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcExpiry.SuspendLayout()
        CType(Me.chkFXConv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcExpiryRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcPipSpread.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcSpotPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrincipalCurr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbDateDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbDateDetails.SuspendLayout()
        CType(Me.dtpStartSettleDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpStartSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpPlaceAccDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpPlaceAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTradeDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpExpiryDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpExpiryDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpMaturityDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpMatAccDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpMatAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.gcLNKDeal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvLNKDeal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRepresentative, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcYield, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcIntReceived, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel1.SuspendLayout()
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel2.SuspendLayout()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.dvpLNK, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gccUploadStatus
        '
        Me.gccUploadStatus.Caption = "gccUploadStatus"
        Me.gccUploadStatus.FieldName = "UploadStatus"
        Me.gccUploadStatus.MinWidth = 23
        Me.gccUploadStatus.Name = "gccUploadStatus"
        Me.gccUploadStatus.OptionsColumn.AllowEdit = False
        Me.gccUploadStatus.OptionsColumn.ReadOnly = True
        Me.gccUploadStatus.Width = 87
        '
        'gccWSProfit
        '
        Me.gccWSProfit.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccWSProfit.AppearanceCell.Options.UseBackColor = True
        Me.gccWSProfit.Caption = "gccWSProfit"
        Me.gccWSProfit.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccWSProfit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccWSProfit.FieldName = "WSProfit"
        Me.gccWSProfit.MinWidth = 87
        Me.gccWSProfit.Name = "gccWSProfit"
        Me.gccWSProfit.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "WSProfit", "{0:n}")})
        Me.gccWSProfit.Width = 87
        '
        'gccVeto
        '
        Me.gccVeto.Caption = "gccVeto"
        Me.gccVeto.FieldName = "Veto"
        Me.gccVeto.MinWidth = 23
        Me.gccVeto.Name = "gccVeto"
        Me.gccVeto.Width = 87
        '
        'gccVetoErr
        '
        Me.gccVetoErr.Caption = "gccVetoErr"
        Me.gccVetoErr.FieldName = "VetoErr"
        Me.gccVetoErr.MinWidth = 23
        Me.gccVetoErr.Name = "gccVetoErr"
        Me.gccVetoErr.OptionsColumn.AllowEdit = False
        Me.gccVetoErr.OptionsColumn.ReadOnly = True
        Me.gccVetoErr.Width = 87
        '
        'dvpDCI
        '
        Me.dvpDCI.ValidateHiddenControls = False
        '
        'cmbCP
        '
        Me.cmbCP.Location = New System.Drawing.Point(203, 226)
        Me.cmbCP.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbCP.Name = "cmbCP"
        Me.cmbCP.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCP.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem1.Text = "Financial Institution"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click to view Financial Institution."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.cmbCP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbCP.Properties.DropDownRows = 8
        Me.cmbCP.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbCP.Properties.HotTrackItems = False
        Me.cmbCP.Properties.NullText = ""
        Me.cmbCP.Properties.PopupWidth = 408
        Me.cmbCP.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCP.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbCP.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCP.Size = New System.Drawing.Size(176, 22)
        Me.cmbCP.TabIndex = 8
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "Please Enter Counter Party"
        Me.dvpLNK.SetValidationRule(Me.cmbCP, ConditionValidationRule1)
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "Please Enter Counter Party"
        Me.dvpDCI.SetValidationRule(Me.cmbCP, ConditionValidationRule2)
        '
        'txtTenor
        '
        Me.txtTenor.EditValue = ""
        Me.txtTenor.Location = New System.Drawing.Point(197, 149)
        Me.txtTenor.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtTenor.Name = "txtTenor"
        Me.txtTenor.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtTenor.Properties.Appearance.Options.UseBackColor = True
        Me.txtTenor.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTenor.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTenor.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtTenor.Properties.MaskSettings.Set("mask", "n0")
        Me.txtTenor.Properties.ReadOnly = True
        Me.txtTenor.Size = New System.Drawing.Size(140, 22)
        Me.txtTenor.TabIndex = 16
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.Greater
        ConditionValidationRule3.ErrorText = "Tenor must be greater than 0"
        ConditionValidationRule3.Value1 = CType(0, Short)
        Me.dvpDCI.SetValidationRule(Me.txtTenor, ConditionValidationRule3)
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.Greater
        ConditionValidationRule4.ErrorText = "Tenor must be greater than 0"
        ConditionValidationRule4.Value1 = 0R
        Me.dvpLNK.SetValidationRule(Me.txtTenor, ConditionValidationRule4)
        '
        'calcPrincipalAmt
        '
        Me.calcPrincipalAmt.Location = New System.Drawing.Point(243, 32)
        Me.calcPrincipalAmt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.calcPrincipalAmt.Name = "calcPrincipalAmt"
        Me.calcPrincipalAmt.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcPrincipalAmt.Properties.Appearance.Options.UseBackColor = True
        Me.calcPrincipalAmt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcPrincipalAmt.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcPrincipalAmt.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcPrincipalAmt.Properties.EditFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcPrincipalAmt.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcPrincipalAmt.Properties.MaskSettings.Set("mask", "n2")
        Me.calcPrincipalAmt.Size = New System.Drawing.Size(175, 22)
        Me.calcPrincipalAmt.TabIndex = 21
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.Greater
        ConditionValidationRule5.ErrorText = "Principal Amount must be greater than zero"
        ConditionValidationRule5.Value1 = 0R
        Me.dvpLNK.SetValidationRule(Me.calcPrincipalAmt, ConditionValidationRule5)
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.Greater
        ConditionValidationRule6.ErrorText = "Principal Amount must be greater than 0"
        ConditionValidationRule6.Value1 = 0R
        Me.dvpDCI.SetValidationRule(Me.calcPrincipalAmt, ConditionValidationRule6)
        '
        'calcYTBank
        '
        Me.calcYTBank.Location = New System.Drawing.Point(243, 62)
        Me.calcYTBank.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.calcYTBank.Name = "calcYTBank"
        Me.calcYTBank.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcYTBank.Properties.Appearance.Options.UseBackColor = True
        Me.calcYTBank.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcYTBank.Properties.DisplayFormat.FormatString = "#,##0.0000%;(#,##0.0000)%;0.0000%"
        Me.calcYTBank.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcYTBank.Properties.MaskSettings.Set("mask", "p6")
        Me.calcYTBank.Size = New System.Drawing.Size(175, 22)
        Me.calcYTBank.TabIndex = 22
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.GreaterOrEqual
        ConditionValidationRule7.ErrorText = "Yield must be greater than or equal to 0"
        ConditionValidationRule7.Value1 = 0R
        Me.dvpLNK.SetValidationRule(Me.calcYTBank, ConditionValidationRule7)
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.GreaterOrEqual
        ConditionValidationRule8.ErrorText = "Yield must be greater than or equal to 0"
        ConditionValidationRule8.Value1 = 0R
        Me.dvpDCI.SetValidationRule(Me.calcYTBank, ConditionValidationRule8)
        '
        'cmbBaseCurr
        '
        Me.cmbBaseCurr.Location = New System.Drawing.Point(184, 34)
        Me.cmbBaseCurr.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbBaseCurr.Name = "cmbBaseCurr"
        Me.cmbBaseCurr.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbBaseCurr.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem2.Text = "Financial Institution"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Click to view Financial Institution."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.cmbBaseCurr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip2, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbBaseCurr.Properties.DropDownRows = 8
        Me.cmbBaseCurr.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbBaseCurr.Properties.HotTrackItems = False
        Me.cmbBaseCurr.Properties.NullText = ""
        Me.cmbBaseCurr.Properties.PopupWidth = 408
        Me.cmbBaseCurr.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbBaseCurr.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbBaseCurr.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbBaseCurr.Size = New System.Drawing.Size(174, 22)
        Me.cmbBaseCurr.TabIndex = 6
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = "Please Enter Base Currency"
        Me.dvpDCI.SetValidationRule(Me.cmbBaseCurr, ConditionValidationRule9)
        '
        'cmbCurrencyPair
        '
        Me.cmbCurrencyPair.Location = New System.Drawing.Point(184, 4)
        Me.cmbCurrencyPair.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbCurrencyPair.Name = "cmbCurrencyPair"
        Me.cmbCurrencyPair.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCurrencyPair.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCurrencyPair.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)})
        Me.cmbCurrencyPair.Properties.DropDownRows = 8
        Me.cmbCurrencyPair.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbCurrencyPair.Properties.HotTrackItems = False
        Me.cmbCurrencyPair.Properties.NullText = ""
        Me.cmbCurrencyPair.Properties.PopupWidth = 408
        Me.cmbCurrencyPair.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCurrencyPair.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbCurrencyPair.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCurrencyPair.Size = New System.Drawing.Size(175, 22)
        Me.cmbCurrencyPair.TabIndex = 5
        ConditionValidationRule10.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule10.ErrorText = "Please Select Currency Pair"
        Me.dvpDCI.SetValidationRule(Me.cmbCurrencyPair, ConditionValidationRule10)
        '
        'txtStockCode
        '
        Me.txtStockCode.Location = New System.Drawing.Point(203, 253)
        Me.txtStockCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtStockCode.Name = "txtStockCode"
        Me.txtStockCode.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtStockCode.Properties.ReadOnly = True
        Me.txtStockCode.Size = New System.Drawing.Size(176, 22)
        Me.txtStockCode.TabIndex = 9
        ConditionValidationRule11.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule11.ErrorText = "Invalid Stock Code"
        Me.dvpDCI.SetValidationRule(Me.txtStockCode, ConditionValidationRule11)
        ConditionValidationRule12.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule12.ErrorText = "Invalid Stock Code"
        Me.dvpLNK.SetValidationRule(Me.txtStockCode, ConditionValidationRule12)
        '
        'txtValCode
        '
        Me.txtValCode.Location = New System.Drawing.Point(204, 281)
        Me.txtValCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtValCode.Name = "txtValCode"
        Me.txtValCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtValCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtValCode.Properties.MaxLength = 50
        Me.txtValCode.Size = New System.Drawing.Size(176, 22)
        Me.txtValCode.TabIndex = 10
        ConditionValidationRule13.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule13.ErrorText = "Please Enter Valuation Code"
        Me.dvpDCI.SetValidationRule(Me.txtValCode, ConditionValidationRule13)
        ConditionValidationRule14.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule14.ErrorText = "Please Enter Valuation Code"
        Me.dvpLNK.SetValidationRule(Me.txtValCode, ConditionValidationRule14)
        '
        'cmbExcelBasis
        '
        Me.cmbExcelBasis.Location = New System.Drawing.Point(243, 91)
        Me.cmbExcelBasis.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbExcelBasis.Name = "cmbExcelBasis"
        Me.cmbExcelBasis.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbExcelBasis.Properties.Appearance.Options.UseBackColor = True
        Me.cmbExcelBasis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbExcelBasis.Properties.Items.AddRange(New Object() {"0 - 30 / 360 US (NASD)", "1 - Actual / Actual", "2 - Actual / 360", "3 - Actual / 365", "4 - 30 / 360 Euro"})
        Me.cmbExcelBasis.Size = New System.Drawing.Size(175, 22)
        Me.cmbExcelBasis.TabIndex = 23
        ConditionValidationRule15.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule15.ErrorText = "Please Select Excel Basis"
        Me.dvpDCI.SetValidationRule(Me.cmbExcelBasis, ConditionValidationRule15)
        '
        'calcStrikePrice
        '
        Me.calcStrikePrice.Location = New System.Drawing.Point(243, 151)
        Me.calcStrikePrice.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.calcStrikePrice.Name = "calcStrikePrice"
        Me.calcStrikePrice.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcStrikePrice.Properties.Appearance.Options.UseBackColor = True
        Me.calcStrikePrice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcStrikePrice.Properties.DisplayFormat.FormatString = "n4"
        Me.calcStrikePrice.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcStrikePrice.Properties.MaskSettings.Set("mask", "f8")
        Me.calcStrikePrice.Size = New System.Drawing.Size(175, 22)
        Me.calcStrikePrice.TabIndex = 25
        ConditionValidationRule16.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule16.ErrorText = "Strike Rate/Price can't be zero"
        ConditionValidationRule16.Value1 = 0R
        Me.dvpLNK.SetValidationRule(Me.calcStrikePrice, ConditionValidationRule16)
        ConditionValidationRule17.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule17.ErrorText = "Strike Rate/Price can't be zero"
        ConditionValidationRule17.Value1 = 0R
        Me.dvpDCI.SetValidationRule(Me.calcStrikePrice, ConditionValidationRule17)
        '
        'calcLNPrice
        '
        Me.calcLNPrice.Location = New System.Drawing.Point(243, 121)
        Me.calcLNPrice.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.calcLNPrice.Name = "calcLNPrice"
        Me.calcLNPrice.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcLNPrice.Properties.Appearance.Options.UseBackColor = True
        Me.calcLNPrice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcLNPrice.Properties.DisplayFormat.FormatString = "#,##0.0000%;(#,##0.0000)%;0.0000%"
        Me.calcLNPrice.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcLNPrice.Properties.MaskSettings.Set("mask", "p8")
        Me.calcLNPrice.Size = New System.Drawing.Size(175, 22)
        Me.calcLNPrice.TabIndex = 24
        ConditionValidationRule18.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule18.ErrorText = "LN Price can't be zero"
        ConditionValidationRule18.Value1 = 0R
        Me.dvpLNK.SetValidationRule(Me.calcLNPrice, ConditionValidationRule18)
        ConditionValidationRule19.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule19.ErrorText = "Strike Rate/Price can't be zero"
        ConditionValidationRule19.Value1 = 0R
        Me.dvpDCI.SetValidationRule(Me.calcLNPrice, ConditionValidationRule19)
        '
        'calcIntAmount
        '
        Me.calcIntAmount.Location = New System.Drawing.Point(243, 268)
        Me.calcIntAmount.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.calcIntAmount.Name = "calcIntAmount"
        Me.calcIntAmount.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcIntAmount.Properties.Appearance.Options.UseBackColor = True
        Me.calcIntAmount.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcIntAmount.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcIntAmount.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcIntAmount.Properties.EditFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcIntAmount.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcIntAmount.Properties.MaskSettings.Set("mask", "n2")
        Me.calcIntAmount.Size = New System.Drawing.Size(175, 22)
        Me.calcIntAmount.TabIndex = 234
        ConditionValidationRule20.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.Greater
        ConditionValidationRule20.ErrorText = "Principal Amount must be greater than 0"
        ConditionValidationRule20.Value1 = 0R
        Me.dvpDCI.SetValidationRule(Me.calcIntAmount, ConditionValidationRule20)
        '
        'calcUnderlyingUnit
        '
        Me.calcUnderlyingUnit.Location = New System.Drawing.Point(243, 240)
        Me.calcUnderlyingUnit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.calcUnderlyingUnit.Name = "calcUnderlyingUnit"
        Me.calcUnderlyingUnit.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcUnderlyingUnit.Properties.Appearance.Options.UseBackColor = True
        Me.calcUnderlyingUnit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcUnderlyingUnit.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcUnderlyingUnit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcUnderlyingUnit.Properties.EditFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcUnderlyingUnit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcUnderlyingUnit.Properties.MaskSettings.Set("mask", "n2")
        Me.calcUnderlyingUnit.Size = New System.Drawing.Size(175, 22)
        Me.calcUnderlyingUnit.TabIndex = 235
        ConditionValidationRule21.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.Greater
        ConditionValidationRule21.ErrorText = "Principal Amount must be greater than zero"
        ConditionValidationRule21.Value1 = 0R
        Me.dvpLNK.SetValidationRule(Me.calcUnderlyingUnit, ConditionValidationRule21)
        ConditionValidationRule22.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.Greater
        ConditionValidationRule22.ErrorText = "Principal Amount must be greater than 0"
        ConditionValidationRule22.Value1 = 0R
        Me.dvpDCI.SetValidationRule(Me.calcUnderlyingUnit, ConditionValidationRule22)
        '
        'grpDCIDetails
        '
        Me.grpDCIDetails.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpDCIDetails.AppearanceCaption.Options.UseFont = True
        Me.grpDCIDetails.Controls.Add(Me.xtsLinkedNote)
        Me.grpDCIDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpDCIDetails.Location = New System.Drawing.Point(0, 0)
        Me.grpDCIDetails.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpDCIDetails.Name = "grpDCIDetails"
        Me.grpDCIDetails.Size = New System.Drawing.Size(1422, 413)
        Me.grpDCIDetails.TabIndex = 96
        Me.grpDCIDetails.Text = "grpDCIDetails"
        '
        'xtsLinkedNote
        '
        Me.xtsLinkedNote.Controls.Add(Me.rdgTranType)
        Me.xtsLinkedNote.Controls.Add(Me.LblTranType)
        Me.xtsLinkedNote.Controls.Add(Me.txtValCode)
        Me.xtsLinkedNote.Controls.Add(Me.txtStockCode)
        Me.xtsLinkedNote.Controls.Add(Me.cmbCP)
        Me.xtsLinkedNote.Controls.Add(Me.rdgLinkedType)
        Me.xtsLinkedNote.Controls.Add(Me.mmRemarks)
        Me.xtsLinkedNote.Controls.Add(Me.xtcLinkedType)
        Me.xtsLinkedNote.Controls.Add(Me.lblStockCode)
        Me.xtsLinkedNote.Controls.Add(Me.lblRemarks)
        Me.xtsLinkedNote.Controls.Add(Me.txtTreasuryDealer)
        Me.xtsLinkedNote.Controls.Add(Me.lblTreasuryDealer)
        Me.xtsLinkedNote.Controls.Add(Me.lblCP)
        Me.xtsLinkedNote.Controls.Add(Me.LblValCode)
        Me.xtsLinkedNote.Controls.Add(Me.gbRateAmount)
        Me.xtsLinkedNote.Controls.Add(Me.gbDateDetails)
        Me.xtsLinkedNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.xtsLinkedNote.Location = New System.Drawing.Point(2, 28)
        Me.xtsLinkedNote.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.xtsLinkedNote.Name = "xtsLinkedNote"
        Me.xtsLinkedNote.Size = New System.Drawing.Size(1418, 383)
        Me.xtsLinkedNote.TabIndex = 36
        '
        'rdgTranType
        '
        Me.rdgTranType.Location = New System.Drawing.Point(158, 46)
        Me.rdgTranType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rdgTranType.Name = "rdgTranType"
        Me.rdgTranType.Properties.Appearance.BackColor = System.Drawing.Color.PaleGreen
        Me.rdgTranType.Properties.Appearance.Options.UseBackColor = True
        Me.rdgTranType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("LP", "rdgNew"), New DevExpress.XtraEditors.Controls.RadioGroupItem("LM", "rdgMaturity")})
        Me.rdgTranType.Size = New System.Drawing.Size(268, 32)
        Me.rdgTranType.TabIndex = 234
        '
        'LblTranType
        '
        Me.LblTranType.Location = New System.Drawing.Point(21, 54)
        Me.LblTranType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblTranType.Name = "LblTranType"
        Me.LblTranType.Size = New System.Drawing.Size(71, 16)
        Me.LblTranType.TabIndex = 233
        Me.LblTranType.Text = "LblTranType"
        '
        'rdgLinkedType
        '
        Me.rdgLinkedType.Location = New System.Drawing.Point(18, 10)
        Me.rdgLinkedType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rdgLinkedType.Name = "rdgLinkedType"
        Me.rdgLinkedType.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.rdgLinkedType.Properties.Appearance.Options.UseBackColor = True
        Me.rdgLinkedType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("LNK", "rdgLinkedNote"), New DevExpress.XtraEditors.Controls.RadioGroupItem("DCI", "rdgDCI")})
        Me.rdgLinkedType.Size = New System.Drawing.Size(407, 32)
        Me.rdgLinkedType.TabIndex = 0
        '
        'mmRemarks
        '
        Me.mmRemarks.Location = New System.Drawing.Point(204, 311)
        Me.mmRemarks.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.mmRemarks.Name = "mmRemarks"
        Me.mmRemarks.Size = New System.Drawing.Size(675, 37)
        Me.mmRemarks.TabIndex = 30
        '
        'xtcLinkedType
        '
        Me.xtcLinkedType.Location = New System.Drawing.Point(20, 85)
        Me.xtcLinkedType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.xtcLinkedType.Name = "xtcLinkedType"
        Me.xtcLinkedType.SelectedTabPage = Me.xtpLinkedNote
        Me.xtcLinkedType.Size = New System.Drawing.Size(406, 127)
        Me.xtcLinkedType.TabIndex = 1
        Me.xtcLinkedType.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.xtpLinkedNote, Me.xtpDCI})
        '
        'xtpLinkedNote
        '
        Me.xtpLinkedNote.Controls.Add(Me.lblParticipateRate)
        Me.xtpLinkedNote.Controls.Add(Me.calcParticipateRate)
        Me.xtpLinkedNote.Controls.Add(Me.cmbUnderlyingAsset)
        Me.xtpLinkedNote.Controls.Add(Me.lblUnderlyingAsset)
        Me.xtpLinkedNote.Controls.Add(Me.lblSettleCurr)
        Me.xtpLinkedNote.Controls.Add(Me.cmbSettCurr)
        Me.xtpLinkedNote.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.xtpLinkedNote.Name = "xtpLinkedNote"
        Me.xtpLinkedNote.Size = New System.Drawing.Size(404, 99)
        Me.xtpLinkedNote.Text = "xtpLinkedNote"
        '
        'lblParticipateRate
        '
        Me.lblParticipateRate.Location = New System.Drawing.Point(20, 68)
        Me.lblParticipateRate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblParticipateRate.Name = "lblParticipateRate"
        Me.lblParticipateRate.Size = New System.Drawing.Size(99, 16)
        Me.lblParticipateRate.TabIndex = 229
        Me.lblParticipateRate.Text = "lblParticipateRate"
        '
        'calcParticipateRate
        '
        Me.calcParticipateRate.Location = New System.Drawing.Point(183, 65)
        Me.calcParticipateRate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.calcParticipateRate.Name = "calcParticipateRate"
        Me.calcParticipateRate.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.calcParticipateRate.Properties.Appearance.Options.UseBackColor = True
        Me.calcParticipateRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcParticipateRate.Properties.DisplayFormat.FormatString = "n4"
        Me.calcParticipateRate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcParticipateRate.Properties.MaskSettings.Set("mask", "f8")
        Me.calcParticipateRate.Size = New System.Drawing.Size(175, 22)
        Me.calcParticipateRate.TabIndex = 4
        '
        'cmbUnderlyingAsset
        '
        Me.cmbUnderlyingAsset.Location = New System.Drawing.Point(183, 4)
        Me.cmbUnderlyingAsset.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbUnderlyingAsset.Name = "cmbUnderlyingAsset"
        Me.cmbUnderlyingAsset.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbUnderlyingAsset.Properties.Appearance.Options.UseBackColor = True
        Me.cmbUnderlyingAsset.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbUnderlyingAsset.Properties.DropDownRows = 8
        Me.cmbUnderlyingAsset.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbUnderlyingAsset.Properties.HotTrackItems = False
        Me.cmbUnderlyingAsset.Properties.NullText = ""
        Me.cmbUnderlyingAsset.Properties.PopupWidth = 408
        Me.cmbUnderlyingAsset.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbUnderlyingAsset.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbUnderlyingAsset.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbUnderlyingAsset.Size = New System.Drawing.Size(174, 22)
        Me.cmbUnderlyingAsset.TabIndex = 2
        ConditionValidationRule23.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule23.ErrorText = "Please Select Underlying Asset"
        Me.dvpLNK.SetValidationRule(Me.cmbUnderlyingAsset, ConditionValidationRule23)
        '
        'lblUnderlyingAsset
        '
        Me.lblUnderlyingAsset.Location = New System.Drawing.Point(20, 8)
        Me.lblUnderlyingAsset.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblUnderlyingAsset.Name = "lblUnderlyingAsset"
        Me.lblUnderlyingAsset.Size = New System.Drawing.Size(104, 16)
        Me.lblUnderlyingAsset.TabIndex = 225
        Me.lblUnderlyingAsset.Text = "lblUnderlyingAsset"
        '
        'lblSettleCurr
        '
        Me.lblSettleCurr.Location = New System.Drawing.Point(20, 38)
        Me.lblSettleCurr.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblSettleCurr.Name = "lblSettleCurr"
        Me.lblSettleCurr.Size = New System.Drawing.Size(71, 16)
        Me.lblSettleCurr.TabIndex = 226
        Me.lblSettleCurr.Text = "lblSettleCurr"
        '
        'cmbSettCurr
        '
        Me.cmbSettCurr.Location = New System.Drawing.Point(183, 34)
        Me.cmbSettCurr.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbSettCurr.Name = "cmbSettCurr"
        Me.cmbSettCurr.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbSettCurr.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem3.Text = "Financial Institution"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Click to view Financial Institution."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.cmbSettCurr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip3, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbSettCurr.Properties.DropDownRows = 8
        Me.cmbSettCurr.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbSettCurr.Properties.HotTrackItems = False
        Me.cmbSettCurr.Properties.NullText = ""
        Me.cmbSettCurr.Properties.PopupWidth = 408
        Me.cmbSettCurr.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbSettCurr.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbSettCurr.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbSettCurr.Size = New System.Drawing.Size(175, 22)
        Me.cmbSettCurr.TabIndex = 3
        ConditionValidationRule24.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule24.ErrorText = "Please Enter Settlement Currency"
        Me.dvpLNK.SetValidationRule(Me.cmbSettCurr, ConditionValidationRule24)
        '
        'xtpDCI
        '
        Me.xtpDCI.Controls.Add(Me.lblCurrencyPair)
        Me.xtpDCI.Controls.Add(Me.cmbCurrencyPair)
        Me.xtpDCI.Controls.Add(Me.lblBaseCurrency)
        Me.xtpDCI.Controls.Add(Me.cmbBaseCurr)
        Me.xtpDCI.Controls.Add(Me.lblAlternateCurrency)
        Me.xtpDCI.Controls.Add(Me.txtAltCurrency)
        Me.xtpDCI.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.xtpDCI.Name = "xtpDCI"
        Me.xtpDCI.Size = New System.Drawing.Size(404, 99)
        Me.xtpDCI.Text = "xtpDCI"
        '
        'lblCurrencyPair
        '
        Me.lblCurrencyPair.Location = New System.Drawing.Point(21, 8)
        Me.lblCurrencyPair.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblCurrencyPair.Name = "lblCurrencyPair"
        Me.lblCurrencyPair.Size = New System.Drawing.Size(86, 16)
        Me.lblCurrencyPair.TabIndex = 212
        Me.lblCurrencyPair.Text = "lblCurrencyPair"
        '
        'lblBaseCurrency
        '
        Me.lblBaseCurrency.Location = New System.Drawing.Point(21, 38)
        Me.lblBaseCurrency.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblBaseCurrency.Name = "lblBaseCurrency"
        Me.lblBaseCurrency.Size = New System.Drawing.Size(91, 16)
        Me.lblBaseCurrency.TabIndex = 113
        Me.lblBaseCurrency.Text = "lblBaseCurrency"
        '
        'lblAlternateCurrency
        '
        Me.lblAlternateCurrency.Location = New System.Drawing.Point(21, 67)
        Me.lblAlternateCurrency.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblAlternateCurrency.Name = "lblAlternateCurrency"
        Me.lblAlternateCurrency.Size = New System.Drawing.Size(116, 16)
        Me.lblAlternateCurrency.TabIndex = 115
        Me.lblAlternateCurrency.Text = "lblAlternateCurrency"
        '
        'txtAltCurrency
        '
        Me.txtAltCurrency.Location = New System.Drawing.Point(184, 63)
        Me.txtAltCurrency.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtAltCurrency.Name = "txtAltCurrency"
        Me.txtAltCurrency.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtAltCurrency.Properties.Appearance.Options.UseBackColor = True
        Me.txtAltCurrency.Properties.ReadOnly = True
        Me.txtAltCurrency.Size = New System.Drawing.Size(175, 22)
        Me.txtAltCurrency.TabIndex = 7
        '
        'lblStockCode
        '
        Me.lblStockCode.Location = New System.Drawing.Point(41, 256)
        Me.lblStockCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblStockCode.Name = "lblStockCode"
        Me.lblStockCode.Size = New System.Drawing.Size(73, 16)
        Me.lblStockCode.TabIndex = 147
        Me.lblStockCode.Text = "lblStockCode"
        '
        'lblRemarks
        '
        Me.lblRemarks.Location = New System.Drawing.Point(41, 313)
        Me.lblRemarks.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblRemarks.Name = "lblRemarks"
        Me.lblRemarks.Size = New System.Drawing.Size(63, 16)
        Me.lblRemarks.TabIndex = 112
        Me.lblRemarks.Text = "lblRemarks"
        '
        'txtTreasuryDealer
        '
        Me.txtTreasuryDealer.Location = New System.Drawing.Point(704, 278)
        Me.txtTreasuryDealer.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtTreasuryDealer.Name = "txtTreasuryDealer"
        Me.txtTreasuryDealer.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtTreasuryDealer.Properties.Appearance.Options.UseBackColor = True
        Me.txtTreasuryDealer.Size = New System.Drawing.Size(173, 22)
        Me.txtTreasuryDealer.TabIndex = 29
        '
        'lblTreasuryDealer
        '
        Me.lblTreasuryDealer.Location = New System.Drawing.Point(534, 281)
        Me.lblTreasuryDealer.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblTreasuryDealer.Name = "lblTreasuryDealer"
        Me.lblTreasuryDealer.Size = New System.Drawing.Size(101, 16)
        Me.lblTreasuryDealer.TabIndex = 220
        Me.lblTreasuryDealer.Text = "lblTreasuryDealer"
        '
        'lblCP
        '
        Me.lblCP.Location = New System.Drawing.Point(42, 228)
        Me.lblCP.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblCP.Name = "lblCP"
        Me.lblCP.Size = New System.Drawing.Size(28, 16)
        Me.lblCP.TabIndex = 99
        Me.lblCP.Text = "lblCP"
        '
        'LblValCode
        '
        Me.LblValCode.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LblValCode.Appearance.Options.UseForeColor = True
        Me.LblValCode.Location = New System.Drawing.Point(41, 284)
        Me.LblValCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblValCode.Name = "LblValCode"
        Me.LblValCode.Size = New System.Drawing.Size(63, 16)
        Me.LblValCode.TabIndex = 229
        Me.LblValCode.Text = "LblValCode"
        '
        'gbRateAmount
        '
        Me.gbRateAmount.Controls.Add(Me.lblUnderlyingUnit)
        Me.gbRateAmount.Controls.Add(Me.calcUnderlyingUnit)
        Me.gbRateAmount.Controls.Add(Me.lblMaturityProfit)
        Me.gbRateAmount.Controls.Add(Me.lblPipSpread)
        Me.gbRateAmount.Controls.Add(Me.pcExpiry)
        Me.gbRateAmount.Controls.Add(Me.calcIntAmount)
        Me.gbRateAmount.Controls.Add(Me.calcPipSpread)
        Me.gbRateAmount.Controls.Add(Me.calcLNPrice)
        Me.gbRateAmount.Controls.Add(Me.lblSpotRate)
        Me.gbRateAmount.Controls.Add(Me.calcSpotPrice)
        Me.gbRateAmount.Controls.Add(Me.lblLNPrice)
        Me.gbRateAmount.Controls.Add(Me.lblExcelBasis)
        Me.gbRateAmount.Controls.Add(Me.cmbExcelBasis)
        Me.gbRateAmount.Controls.Add(Me.txtPrincipalCurr)
        Me.gbRateAmount.Controls.Add(Me.lblPrincipalAmt)
        Me.gbRateAmount.Controls.Add(Me.lblStrikePrice)
        Me.gbRateAmount.Controls.Add(Me.lblYTBank)
        Me.gbRateAmount.Controls.Add(Me.calcStrikePrice)
        Me.gbRateAmount.Controls.Add(Me.calcYTBank)
        Me.gbRateAmount.Controls.Add(Me.calcPrincipalAmt)
        Me.gbRateAmount.Location = New System.Drawing.Point(943, 10)
        Me.gbRateAmount.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbRateAmount.Name = "gbRateAmount"
        Me.gbRateAmount.Size = New System.Drawing.Size(455, 369)
        Me.gbRateAmount.TabIndex = 19
        Me.gbRateAmount.Text = "gbRateAmount"
        '
        'lblUnderlyingUnit
        '
        Me.lblUnderlyingUnit.Location = New System.Drawing.Point(27, 243)
        Me.lblUnderlyingUnit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblUnderlyingUnit.Name = "lblUnderlyingUnit"
        Me.lblUnderlyingUnit.Size = New System.Drawing.Size(95, 16)
        Me.lblUnderlyingUnit.TabIndex = 236
        Me.lblUnderlyingUnit.Text = "lblUnderlyingUnit"
        '
        'lblMaturityProfit
        '
        Me.lblMaturityProfit.Location = New System.Drawing.Point(27, 271)
        Me.lblMaturityProfit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblMaturityProfit.Name = "lblMaturityProfit"
        Me.lblMaturityProfit.Size = New System.Drawing.Size(89, 16)
        Me.lblMaturityProfit.TabIndex = 234
        Me.lblMaturityProfit.Text = "lblMaturityProfit"
        '
        'lblPipSpread
        '
        Me.lblPipSpread.Location = New System.Drawing.Point(27, 213)
        Me.lblPipSpread.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblPipSpread.Name = "lblPipSpread"
        Me.lblPipSpread.Size = New System.Drawing.Size(71, 16)
        Me.lblPipSpread.TabIndex = 152
        Me.lblPipSpread.Text = "lblPipSpread"
        '
        'pcExpiry
        '
        Me.pcExpiry.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcExpiry.Controls.Add(Me.chkFXConv)
        Me.pcExpiry.Controls.Add(Me.lblExpiryRate)
        Me.pcExpiry.Controls.Add(Me.calcExpiryRate)
        Me.pcExpiry.Location = New System.Drawing.Point(5, 295)
        Me.pcExpiry.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pcExpiry.Name = "pcExpiry"
        Me.pcExpiry.Size = New System.Drawing.Size(430, 68)
        Me.pcExpiry.TabIndex = 28
        '
        'chkFXConv
        '
        Me.chkFXConv.Location = New System.Drawing.Point(238, 35)
        Me.chkFXConv.Name = "chkFXConv"
        Me.chkFXConv.Properties.Caption = "chkFXConv"
        Me.chkFXConv.Size = New System.Drawing.Size(175, 21)
        Me.chkFXConv.TabIndex = 235
        '
        'lblExpiryRate
        '
        Me.lblExpiryRate.Location = New System.Drawing.Point(22, 8)
        Me.lblExpiryRate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblExpiryRate.Name = "lblExpiryRate"
        Me.lblExpiryRate.Size = New System.Drawing.Size(73, 16)
        Me.lblExpiryRate.TabIndex = 234
        Me.lblExpiryRate.Text = "lblExpiryRate"
        '
        'calcExpiryRate
        '
        Me.calcExpiryRate.Location = New System.Drawing.Point(238, 5)
        Me.calcExpiryRate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.calcExpiryRate.Name = "calcExpiryRate"
        Me.calcExpiryRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcExpiryRate.Properties.Appearance.Options.UseBackColor = True
        Me.calcExpiryRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcExpiryRate.Properties.DisplayFormat.FormatString = "n4"
        Me.calcExpiryRate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcExpiryRate.Properties.MaskSettings.Set("mask", "f8")
        Me.calcExpiryRate.Size = New System.Drawing.Size(177, 22)
        Me.calcExpiryRate.TabIndex = 28
        '
        'calcPipSpread
        '
        Me.calcPipSpread.Location = New System.Drawing.Point(243, 210)
        Me.calcPipSpread.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.calcPipSpread.Name = "calcPipSpread"
        Me.calcPipSpread.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.calcPipSpread.Properties.Appearance.Options.UseBackColor = True
        Me.calcPipSpread.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcPipSpread.Properties.DisplayFormat.FormatString = "#,##0.00;-#,##0.00;0.00"
        Me.calcPipSpread.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcPipSpread.Properties.MaskSettings.Set("mask", "f2")
        Me.calcPipSpread.Properties.ReadOnly = True
        Me.calcPipSpread.Size = New System.Drawing.Size(175, 22)
        Me.calcPipSpread.TabIndex = 27
        '
        'lblSpotRate
        '
        Me.lblSpotRate.Location = New System.Drawing.Point(27, 187)
        Me.lblSpotRate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblSpotRate.Name = "lblSpotRate"
        Me.lblSpotRate.Size = New System.Drawing.Size(65, 16)
        Me.lblSpotRate.TabIndex = 154
        Me.lblSpotRate.Text = "lblSpotRate"
        '
        'calcSpotPrice
        '
        Me.calcSpotPrice.Location = New System.Drawing.Point(243, 183)
        Me.calcSpotPrice.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.calcSpotPrice.Name = "calcSpotPrice"
        Me.calcSpotPrice.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcSpotPrice.Properties.Appearance.Options.UseBackColor = True
        Me.calcSpotPrice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcSpotPrice.Properties.DisplayFormat.FormatString = "n4"
        Me.calcSpotPrice.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcSpotPrice.Properties.MaskSettings.Set("mask", "f8")
        Me.calcSpotPrice.Size = New System.Drawing.Size(175, 22)
        Me.calcSpotPrice.TabIndex = 26
        '
        'lblLNPrice
        '
        Me.lblLNPrice.Location = New System.Drawing.Point(27, 124)
        Me.lblLNPrice.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblLNPrice.Name = "lblLNPrice"
        Me.lblLNPrice.Size = New System.Drawing.Size(55, 16)
        Me.lblLNPrice.TabIndex = 233
        Me.lblLNPrice.Text = "lblLNPrice"
        '
        'lblExcelBasis
        '
        Me.lblExcelBasis.Location = New System.Drawing.Point(27, 95)
        Me.lblExcelBasis.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblExcelBasis.Name = "lblExcelBasis"
        Me.lblExcelBasis.Size = New System.Drawing.Size(71, 16)
        Me.lblExcelBasis.TabIndex = 231
        Me.lblExcelBasis.Text = "lblExcelBasis"
        '
        'txtPrincipalCurr
        '
        Me.txtPrincipalCurr.Location = New System.Drawing.Point(189, 32)
        Me.txtPrincipalCurr.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtPrincipalCurr.Name = "txtPrincipalCurr"
        Me.txtPrincipalCurr.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPrincipalCurr.Properties.Appearance.Options.UseBackColor = True
        Me.txtPrincipalCurr.Properties.ReadOnly = True
        Me.txtPrincipalCurr.Size = New System.Drawing.Size(47, 22)
        Me.txtPrincipalCurr.TabIndex = 20
        '
        'lblPrincipalAmt
        '
        Me.lblPrincipalAmt.Location = New System.Drawing.Point(27, 36)
        Me.lblPrincipalAmt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblPrincipalAmt.Name = "lblPrincipalAmt"
        Me.lblPrincipalAmt.Size = New System.Drawing.Size(84, 16)
        Me.lblPrincipalAmt.TabIndex = 109
        Me.lblPrincipalAmt.Text = "lblPrincipalAmt"
        '
        'lblStrikePrice
        '
        Me.lblStrikePrice.Location = New System.Drawing.Point(27, 155)
        Me.lblStrikePrice.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblStrikePrice.Name = "lblStrikePrice"
        Me.lblStrikePrice.Size = New System.Drawing.Size(74, 16)
        Me.lblStrikePrice.TabIndex = 148
        Me.lblStrikePrice.Text = "lblStrikePrice"
        '
        'lblYTBank
        '
        Me.lblYTBank.Location = New System.Drawing.Point(27, 65)
        Me.lblYTBank.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblYTBank.Name = "lblYTBank"
        Me.lblYTBank.Size = New System.Drawing.Size(56, 16)
        Me.lblYTBank.TabIndex = 141
        Me.lblYTBank.Text = "lblYTBank"
        '
        'gbDateDetails
        '
        Me.gbDateDetails.Controls.Add(Me.lblTradeDate)
        Me.gbDateDetails.Controls.Add(Me.dtpStartSettleDate)
        Me.gbDateDetails.Controls.Add(Me.dtpPlaceAccDate)
        Me.gbDateDetails.Controls.Add(Me.dtpTradeDate)
        Me.gbDateDetails.Controls.Add(Me.lblExpiryDate)
        Me.gbDateDetails.Controls.Add(Me.lblStartSettleDate)
        Me.gbDateDetails.Controls.Add(Me.lblMatureAccDate)
        Me.gbDateDetails.Controls.Add(Me.txtTenor)
        Me.gbDateDetails.Controls.Add(Me.dtpExpiryDate)
        Me.gbDateDetails.Controls.Add(Me.dtpMaturityDate)
        Me.gbDateDetails.Controls.Add(Me.lblTenor)
        Me.gbDateDetails.Controls.Add(Me.lblMaturityDate)
        Me.gbDateDetails.Controls.Add(Me.lblPlaceAccDate)
        Me.gbDateDetails.Controls.Add(Me.dtpMatAccDate)
        Me.gbDateDetails.Location = New System.Drawing.Point(507, 10)
        Me.gbDateDetails.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbDateDetails.Name = "gbDateDetails"
        Me.gbDateDetails.Size = New System.Drawing.Size(370, 246)
        Me.gbDateDetails.TabIndex = 11
        Me.gbDateDetails.Text = "gbDateDetails"
        '
        'lblTradeDate
        '
        Me.lblTradeDate.Location = New System.Drawing.Point(27, 36)
        Me.lblTradeDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblTradeDate.Name = "lblTradeDate"
        Me.lblTradeDate.Size = New System.Drawing.Size(73, 16)
        Me.lblTradeDate.TabIndex = 110
        Me.lblTradeDate.Text = "lblTradeDate"
        '
        'dtpStartSettleDate
        '
        Me.dtpStartSettleDate.EditValue = Nothing
        Me.dtpStartSettleDate.Location = New System.Drawing.Point(197, 62)
        Me.dtpStartSettleDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpStartSettleDate.Name = "dtpStartSettleDate"
        Me.dtpStartSettleDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpStartSettleDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpStartSettleDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpStartSettleDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpStartSettleDate.Size = New System.Drawing.Size(140, 22)
        Me.dtpStartSettleDate.TabIndex = 13
        '
        'dtpPlaceAccDate
        '
        Me.dtpPlaceAccDate.EditValue = Nothing
        Me.dtpPlaceAccDate.Location = New System.Drawing.Point(197, 178)
        Me.dtpPlaceAccDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpPlaceAccDate.Name = "dtpPlaceAccDate"
        Me.dtpPlaceAccDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpPlaceAccDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpPlaceAccDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpPlaceAccDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpPlaceAccDate.Size = New System.Drawing.Size(140, 22)
        Me.dtpPlaceAccDate.TabIndex = 17
        '
        'dtpTradeDate
        '
        Me.dtpTradeDate.EditValue = Nothing
        Me.dtpTradeDate.Location = New System.Drawing.Point(197, 32)
        Me.dtpTradeDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpTradeDate.Name = "dtpTradeDate"
        Me.dtpTradeDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpTradeDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpTradeDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpTradeDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpTradeDate.Size = New System.Drawing.Size(140, 22)
        Me.dtpTradeDate.TabIndex = 12
        '
        'lblExpiryDate
        '
        Me.lblExpiryDate.Location = New System.Drawing.Point(27, 95)
        Me.lblExpiryDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblExpiryDate.Name = "lblExpiryDate"
        Me.lblExpiryDate.Size = New System.Drawing.Size(73, 16)
        Me.lblExpiryDate.TabIndex = 145
        Me.lblExpiryDate.Text = "lblExpiryDate"
        '
        'lblStartSettleDate
        '
        Me.lblStartSettleDate.Location = New System.Drawing.Point(27, 65)
        Me.lblStartSettleDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblStartSettleDate.Name = "lblStartSettleDate"
        Me.lblStartSettleDate.Size = New System.Drawing.Size(100, 16)
        Me.lblStartSettleDate.TabIndex = 151
        Me.lblStartSettleDate.Text = "lblStartSettleDate"
        '
        'lblMatureAccDate
        '
        Me.lblMatureAccDate.Location = New System.Drawing.Point(27, 210)
        Me.lblMatureAccDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblMatureAccDate.Name = "lblMatureAccDate"
        Me.lblMatureAccDate.Size = New System.Drawing.Size(99, 16)
        Me.lblMatureAccDate.TabIndex = 137
        Me.lblMatureAccDate.Text = "lblMatureAccDate"
        '
        'dtpExpiryDate
        '
        Me.dtpExpiryDate.AllowDrop = True
        Me.dtpExpiryDate.EditValue = Nothing
        Me.dtpExpiryDate.Location = New System.Drawing.Point(197, 91)
        Me.dtpExpiryDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpExpiryDate.Name = "dtpExpiryDate"
        Me.dtpExpiryDate.Properties.AllowFocused = False
        Me.dtpExpiryDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpExpiryDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpExpiryDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpExpiryDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpExpiryDate.Size = New System.Drawing.Size(140, 22)
        Me.dtpExpiryDate.TabIndex = 14
        '
        'dtpMaturityDate
        '
        Me.dtpMaturityDate.AllowDrop = True
        Me.dtpMaturityDate.EditValue = Nothing
        Me.dtpMaturityDate.Location = New System.Drawing.Point(197, 121)
        Me.dtpMaturityDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpMaturityDate.Name = "dtpMaturityDate"
        Me.dtpMaturityDate.Properties.AllowFocused = False
        Me.dtpMaturityDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpMaturityDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpMaturityDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpMaturityDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpMaturityDate.Size = New System.Drawing.Size(140, 22)
        Me.dtpMaturityDate.TabIndex = 15
        '
        'lblTenor
        '
        Me.lblTenor.Location = New System.Drawing.Point(27, 153)
        Me.lblTenor.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblTenor.Name = "lblTenor"
        Me.lblTenor.Size = New System.Drawing.Size(47, 16)
        Me.lblTenor.TabIndex = 146
        Me.lblTenor.Text = "lblTenor"
        '
        'lblMaturityDate
        '
        Me.lblMaturityDate.Location = New System.Drawing.Point(27, 124)
        Me.lblMaturityDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblMaturityDate.Name = "lblMaturityDate"
        Me.lblMaturityDate.Size = New System.Drawing.Size(85, 16)
        Me.lblMaturityDate.TabIndex = 111
        Me.lblMaturityDate.Text = "lblMaturityDate"
        '
        'lblPlaceAccDate
        '
        Me.lblPlaceAccDate.Location = New System.Drawing.Point(27, 182)
        Me.lblPlaceAccDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblPlaceAccDate.Name = "lblPlaceAccDate"
        Me.lblPlaceAccDate.Size = New System.Drawing.Size(89, 16)
        Me.lblPlaceAccDate.TabIndex = 136
        Me.lblPlaceAccDate.Text = "lblPlaceAccDate"
        '
        'dtpMatAccDate
        '
        Me.dtpMatAccDate.EditValue = Nothing
        Me.dtpMatAccDate.Location = New System.Drawing.Point(197, 207)
        Me.dtpMatAccDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpMatAccDate.Name = "dtpMatAccDate"
        Me.dtpMatAccDate.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dtpMatAccDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpMatAccDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpMatAccDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpMatAccDate.Properties.ReadOnly = True
        Me.dtpMatAccDate.Size = New System.Drawing.Size(140, 22)
        Me.dtpMatAccDate.TabIndex = 18
        '
        'lblDealID
        '
        Me.lblDealID.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblDealID.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblDealID.Appearance.Options.UseFont = True
        Me.lblDealID.Appearance.Options.UseForeColor = True
        Me.lblDealID.Location = New System.Drawing.Point(33, 30)
        Me.lblDealID.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblDealID.Name = "lblDealID"
        Me.lblDealID.Size = New System.Drawing.Size(61, 17)
        Me.lblDealID.TabIndex = 165
        Me.lblDealID.Text = "lblDealID"
        '
        'lblDealerName
        '
        Me.lblDealerName.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblDealerName.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblDealerName.Appearance.Options.UseFont = True
        Me.lblDealerName.Appearance.Options.UseForeColor = True
        Me.lblDealerName.Location = New System.Drawing.Point(129, 6)
        Me.lblDealerName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblDealerName.Name = "lblDealerName"
        Me.lblDealerName.Size = New System.Drawing.Size(98, 17)
        Me.lblDealerName.TabIndex = 164
        Me.lblDealerName.Text = "lblDealerName"
        '
        'PanelControl3
        '
        Me.PanelControl3.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PanelControl3.Appearance.Options.UseBackColor = True
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl3.Controls.Add(Me.btnListHolding)
        Me.PanelControl3.Controls.Add(Me.PanelControl1)
        Me.PanelControl3.Controls.Add(Me.btnReverse)
        Me.PanelControl3.Controls.Add(Me.btnSave)
        Me.PanelControl3.Controls.Add(Me.btnCancel)
        Me.PanelControl3.Controls.Add(Me.btnClear)
        Me.PanelControl3.Controls.Add(Me.btnList)
        Me.PanelControl3.Controls.Add(Me.btnInstruction)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1422, 78)
        Me.PanelControl3.TabIndex = 95
        '
        'btnListHolding
        '
        Me.btnListHolding.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnListHolding.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnListHolding.ImageOptions.Image = My.Resources.Resources.Fendaren_Icon_Valuation
        Me.btnListHolding.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnListHolding.Location = New System.Drawing.Point(231, 2)
        Me.btnListHolding.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnListHolding.Name = "btnListHolding"
        Me.btnListHolding.Size = New System.Drawing.Size(104, 74)
        ToolTipTitleItem4.Text = "Holding Listing"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Click to show all the Fund hold this stock"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.btnListHolding.SuperTip = SuperToolTip4
        Me.btnListHolding.TabIndex = 39
        Me.btnListHolding.Text = "btnListHolding"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.btnRefresh)
        Me.PanelControl1.Controls.Add(Me.lblDealIDDesc)
        Me.PanelControl1.Controls.Add(Me.lblDealerDesc)
        Me.PanelControl1.Controls.Add(Me.lblDealerName)
        Me.PanelControl1.Controls.Add(Me.lblDealID)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(231, 2)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(774, 74)
        Me.PanelControl1.TabIndex = 35
        '
        'btnRefresh
        '
        Me.btnRefresh.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnRefresh.ImageOptions.Image = My.Resources.Resources.Fendaren_Refresh_S
        Me.btnRefresh.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnRefresh.Location = New System.Drawing.Point(715, 2)
        Me.btnRefresh.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(57, 70)
        Me.btnRefresh.TabIndex = 168
        '
        'lblDealIDDesc
        '
        Me.lblDealIDDesc.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblDealIDDesc.Appearance.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.lblDealIDDesc.Appearance.Options.UseFont = True
        Me.lblDealIDDesc.Appearance.Options.UseForeColor = True
        Me.lblDealIDDesc.Location = New System.Drawing.Point(231, 30)
        Me.lblDealIDDesc.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblDealIDDesc.Name = "lblDealIDDesc"
        Me.lblDealIDDesc.Size = New System.Drawing.Size(93, 17)
        Me.lblDealIDDesc.TabIndex = 167
        Me.lblDealIDDesc.Text = "lblDealIDDesc"
        '
        'lblDealerDesc
        '
        Me.lblDealerDesc.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblDealerDesc.Appearance.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.lblDealerDesc.Appearance.Options.UseFont = True
        Me.lblDealerDesc.Appearance.Options.UseForeColor = True
        Me.lblDealerDesc.Location = New System.Drawing.Point(231, 6)
        Me.lblDealerDesc.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblDealerDesc.Name = "lblDealerDesc"
        Me.lblDealerDesc.Size = New System.Drawing.Size(90, 17)
        Me.lblDealerDesc.TabIndex = 166
        Me.lblDealerDesc.Text = "lblDealerDesc"
        '
        'btnReverse
        '
        Me.btnReverse.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnReverse.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnReverse.ImageOptions.Image = My.Resources.Resources.Refresh
        Me.btnReverse.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnReverse.Location = New System.Drawing.Point(1005, 2)
        Me.btnReverse.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnReverse.Name = "btnReverse"
        Me.btnReverse.Size = New System.Drawing.Size(103, 74)
        Me.btnReverse.TabIndex = 35
        Me.btnReverse.Text = "btnReverse"
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.ImageOptions.Image = My.Resources.Resources.Save
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnSave.Location = New System.Drawing.Point(1108, 2)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(104, 74)
        Me.btnSave.TabIndex = 36
        Me.btnSave.Text = "btnSave"
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnCancel.ImageOptions.Image = My.Resources.Resources.Cancel
        Me.btnCancel.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnCancel.Location = New System.Drawing.Point(1212, 2)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(104, 74)
        Me.btnCancel.TabIndex = 37
        Me.btnCancel.Text = "btnCancel"
        '
        'btnClear
        '
        Me.btnClear.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnClear.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnClear.ImageOptions.Image = My.Resources.Resources.Delete
        Me.btnClear.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnClear.Location = New System.Drawing.Point(1316, 2)
        Me.btnClear.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(104, 74)
        Me.btnClear.TabIndex = 38
        Me.btnClear.Text = "btnClear"
        '
        'btnList
        '
        Me.btnList.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnList.Appearance.Options.UseTextOptions = True
        Me.btnList.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnList.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnList.ImageOptions.Image = My.Resources.Resources.List
        Me.btnList.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnList.Location = New System.Drawing.Point(127, 2)
        Me.btnList.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnList.Name = "btnList"
        Me.btnList.Size = New System.Drawing.Size(104, 74)
        Me.btnList.TabIndex = 34
        Me.btnList.Text = "btnList"
        '
        'btnInstruction
        '
        Me.btnInstruction.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnInstruction.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnInstruction.ImageOptions.Image = My.Resources.Resources.DerivativeNote
        Me.btnInstruction.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnInstruction.Location = New System.Drawing.Point(2, 2)
        Me.btnInstruction.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnInstruction.Name = "btnInstruction"
        Me.btnInstruction.Size = New System.Drawing.Size(125, 74)
        Me.btnInstruction.TabIndex = 33
        Me.btnInstruction.Text = "btnInstruction"
        '
        'gcLNKDeal
        '
        Me.gcLNKDeal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcLNKDeal.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcLNKDeal.Location = New System.Drawing.Point(0, 78)
        Me.gcLNKDeal.MainView = Me.gvLNKDeal
        Me.gcLNKDeal.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcLNKDeal.Name = "gcLNKDeal"
        Me.gcLNKDeal.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.cmbFundCode, Me.cmbRepresentative, Me.calcAmount, Me.calcYield, Me.CalcIntReceived})
        Me.gcLNKDeal.Size = New System.Drawing.Size(1422, 118)
        Me.gcLNKDeal.TabIndex = 39
        Me.gcLNKDeal.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvLNKDeal})
        '
        'gvLNKDeal
        '
        Me.gvLNKDeal.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccUploadStatus, Me.gccFundCode, Me.gccRepresentative, Me.gccAmount, Me.gccYield, Me.gccIntReceived, Me.gccInvAmount, Me.gccUnderlyingUnit, Me.gccWSProfit, Me.gccClientType, Me.gccClientRegion, Me.gccInstructionID, Me.gccLnkTrnID, Me.gccUploaded, Me.gccEmailStatus, Me.gccStatus, Me.gccExchgRate, Me.gccVeto, Me.gccVetoErr, Me.gccHandlingFee, Me.gccHandlingRate})
        Me.gvLNKDeal.DetailHeight = 431
        GridFormatRule1.Column = Me.gccUploadStatus
        GridFormatRule1.Description = Nothing
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.Lime
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = "Uploaded"
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule2.Column = Me.gccUploadStatus
        GridFormatRule2.Description = Nothing
        GridFormatRule2.Name = "Format1"
        FormatConditionRuleValue2.Appearance.BackColor = System.Drawing.Color.Red
        FormatConditionRuleValue2.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue2.Value1 = "Failed"
        GridFormatRule2.Rule = FormatConditionRuleValue2
        GridFormatRule3.Column = Me.gccWSProfit
        GridFormatRule3.Description = Nothing
        GridFormatRule3.Name = "Format2"
        FormatConditionRuleValue3.Appearance.BackColor = System.Drawing.Color.Red
        FormatConditionRuleValue3.Appearance.ForeColor = System.Drawing.Color.White
        FormatConditionRuleValue3.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue3.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue3.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue3.Value1 = 0R
        GridFormatRule3.Rule = FormatConditionRuleValue3
        GridFormatRule4.Column = Me.gccVeto
        GridFormatRule4.ColumnApplyTo = Me.gccVetoErr
        GridFormatRule4.Description = Nothing
        GridFormatRule4.Name = "Format3"
        FormatConditionRuleValue4.Appearance.BackColor = System.Drawing.Color.Red
        FormatConditionRuleValue4.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue4.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue4.Value1 = False
        GridFormatRule4.Rule = FormatConditionRuleValue4
        Me.gvLNKDeal.FormatRules.Add(GridFormatRule1)
        Me.gvLNKDeal.FormatRules.Add(GridFormatRule2)
        Me.gvLNKDeal.FormatRules.Add(GridFormatRule3)
        Me.gvLNKDeal.FormatRules.Add(GridFormatRule4)
        Me.gvLNKDeal.GridControl = Me.gcLNKDeal
        Me.gvLNKDeal.Name = "gvLNKDeal"
        Me.gvLNKDeal.OptionsCustomization.AllowSort = False
        Me.gvLNKDeal.OptionsNavigation.EnterMoveNextColumn = True
        Me.gvLNKDeal.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvLNKDeal.OptionsView.ColumnAutoWidth = False
        Me.gvLNKDeal.OptionsView.ShowFooter = True
        Me.gvLNKDeal.OptionsView.ShowGroupPanel = False
        '
        'gccFundCode
        '
        Me.gccFundCode.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccFundCode.AppearanceCell.Options.UseBackColor = True
        Me.gccFundCode.Caption = "gccFundCode"
        Me.gccFundCode.ColumnEdit = Me.cmbFundCode
        Me.gccFundCode.FieldName = "qFundCode"
        Me.gccFundCode.MinWidth = 23
        Me.gccFundCode.Name = "gccFundCode"
        Me.gccFundCode.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "qFundCode", "Total")})
        Me.gccFundCode.Width = 87
        '
        'cmbFundCode
        '
        Me.cmbFundCode.AutoHeight = False
        Me.cmbFundCode.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFit
        Me.cmbFundCode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFundCode.DisplayMember = "FundName"
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.NullText = ""
        Me.cmbFundCode.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.ValueMember = "qFundCode"
        '
        'gccRepresentative
        '
        Me.gccRepresentative.Caption = "gccRepresentative"
        Me.gccRepresentative.ColumnEdit = Me.cmbRepresentative
        Me.gccRepresentative.FieldName = "qRepresentativeID"
        Me.gccRepresentative.MinWidth = 58
        Me.gccRepresentative.Name = "gccRepresentative"
        Me.gccRepresentative.Width = 87
        '
        'cmbRepresentative
        '
        Me.cmbRepresentative.AutoHeight = False
        Me.cmbRepresentative.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbRepresentative.Name = "cmbRepresentative"
        Me.cmbRepresentative.NullText = ""
        '
        'gccAmount
        '
        Me.gccAmount.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccAmount.AppearanceCell.Options.UseBackColor = True
        Me.gccAmount.Caption = "gccAmount"
        Me.gccAmount.ColumnEdit = Me.calcAmount
        Me.gccAmount.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccAmount.FieldName = "PrincipalAmt"
        Me.gccAmount.MinWidth = 23
        Me.gccAmount.Name = "gccAmount"
        Me.gccAmount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "PrincipalAmt", "{0:n}")})
        Me.gccAmount.Width = 87
        '
        'calcAmount
        '
        Me.calcAmount.AutoHeight = False
        Me.calcAmount.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcAmount.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcAmount.EditFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcAmount.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcAmount.Mask.EditMask = "n2"
        Me.calcAmount.Name = "calcAmount"
        '
        'gccYield
        '
        Me.gccYield.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccYield.AppearanceCell.Options.UseBackColor = True
        Me.gccYield.Caption = "gccYield"
        Me.gccYield.ColumnEdit = Me.calcYield
        Me.gccYield.DisplayFormat.FormatString = "#,##0.0000%;(#,##0.0000)%;0.00%"
        Me.gccYield.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccYield.FieldName = "Yield"
        Me.gccYield.MinWidth = 23
        Me.gccYield.Name = "gccYield"
        Me.gccYield.Width = 87
        '
        'calcYield
        '
        Me.calcYield.AutoHeight = False
        Me.calcYield.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcYield.DisplayFormat.FormatString = "#,##0.0000%;(#,##0.0000)%;0.00%"
        Me.calcYield.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcYield.Mask.EditMask = "p6"
        Me.calcYield.Name = "calcYield"
        '
        'gccIntReceived
        '
        Me.gccIntReceived.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccIntReceived.AppearanceCell.Options.UseBackColor = True
        Me.gccIntReceived.Caption = "gccIntReceived"
        Me.gccIntReceived.ColumnEdit = Me.CalcIntReceived
        Me.gccIntReceived.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccIntReceived.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccIntReceived.FieldName = "IntReceived"
        Me.gccIntReceived.MinWidth = 23
        Me.gccIntReceived.Name = "gccIntReceived"
        Me.gccIntReceived.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "IntReceived", "{0:n}")})
        Me.gccIntReceived.Width = 87
        '
        'CalcIntReceived
        '
        Me.CalcIntReceived.AutoHeight = False
        Me.CalcIntReceived.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcIntReceived.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.CalcIntReceived.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcIntReceived.EditFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.CalcIntReceived.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcIntReceived.Mask.EditMask = "n2"
        Me.CalcIntReceived.Name = "CalcIntReceived"
        '
        'gccInvAmount
        '
        Me.gccInvAmount.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gccInvAmount.AppearanceCell.Options.UseBackColor = True
        Me.gccInvAmount.Caption = "gccInvAmount"
        Me.gccInvAmount.ColumnEdit = Me.calcAmount
        Me.gccInvAmount.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccInvAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccInvAmount.FieldName = "SettleAmount"
        Me.gccInvAmount.MinWidth = 23
        Me.gccInvAmount.Name = "gccInvAmount"
        Me.gccInvAmount.OptionsColumn.ReadOnly = True
        Me.gccInvAmount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SettleAmount", "{0:n}")})
        Me.gccInvAmount.Width = 87
        '
        'gccUnderlyingUnit
        '
        Me.gccUnderlyingUnit.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccUnderlyingUnit.AppearanceCell.Options.UseBackColor = True
        Me.gccUnderlyingUnit.Caption = "gccUnderlyingUnit"
        Me.gccUnderlyingUnit.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccUnderlyingUnit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccUnderlyingUnit.FieldName = "AltCurUFV"
        Me.gccUnderlyingUnit.MinWidth = 23
        Me.gccUnderlyingUnit.Name = "gccUnderlyingUnit"
        Me.gccUnderlyingUnit.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "AltCurUFV", "{0:n}")})
        Me.gccUnderlyingUnit.Width = 87
        '
        'gccClientType
        '
        Me.gccClientType.Caption = "gccClientType"
        Me.gccClientType.FieldName = "ClientType"
        Me.gccClientType.MinWidth = 23
        Me.gccClientType.Name = "gccClientType"
        Me.gccClientType.OptionsColumn.AllowEdit = False
        Me.gccClientType.OptionsColumn.ReadOnly = True
        Me.gccClientType.Width = 87
        '
        'gccClientRegion
        '
        Me.gccClientRegion.Caption = "gccClientRegion"
        Me.gccClientRegion.FieldName = "ClientRegion"
        Me.gccClientRegion.MinWidth = 23
        Me.gccClientRegion.Name = "gccClientRegion"
        Me.gccClientRegion.OptionsColumn.AllowEdit = False
        Me.gccClientRegion.OptionsColumn.ReadOnly = True
        Me.gccClientRegion.Width = 87
        '
        'gccInstructionID
        '
        Me.gccInstructionID.Caption = "gccInstructionID"
        Me.gccInstructionID.FieldName = "qInstructionID"
        Me.gccInstructionID.MinWidth = 23
        Me.gccInstructionID.Name = "gccInstructionID"
        Me.gccInstructionID.OptionsColumn.AllowEdit = False
        Me.gccInstructionID.OptionsColumn.ReadOnly = True
        Me.gccInstructionID.Width = 87
        '
        'gccLnkTrnID
        '
        Me.gccLnkTrnID.Caption = "gccLnkTrnID"
        Me.gccLnkTrnID.FieldName = "qLnkTrnID"
        Me.gccLnkTrnID.MinWidth = 23
        Me.gccLnkTrnID.Name = "gccLnkTrnID"
        Me.gccLnkTrnID.OptionsColumn.AllowEdit = False
        Me.gccLnkTrnID.OptionsColumn.ReadOnly = True
        Me.gccLnkTrnID.Width = 87
        '
        'gccUploaded
        '
        Me.gccUploaded.Caption = "gccUploaded"
        Me.gccUploaded.FieldName = "Uploaded"
        Me.gccUploaded.MinWidth = 23
        Me.gccUploaded.Name = "gccUploaded"
        Me.gccUploaded.OptionsColumn.AllowEdit = False
        Me.gccUploaded.OptionsColumn.ReadOnly = True
        Me.gccUploaded.Width = 87
        '
        'gccEmailStatus
        '
        Me.gccEmailStatus.Caption = "gccEmailStatus"
        Me.gccEmailStatus.FieldName = "EmailStatus"
        Me.gccEmailStatus.MinWidth = 23
        Me.gccEmailStatus.Name = "gccEmailStatus"
        Me.gccEmailStatus.OptionsColumn.AllowEdit = False
        Me.gccEmailStatus.OptionsColumn.ReadOnly = True
        Me.gccEmailStatus.Width = 87
        '
        'gccStatus
        '
        Me.gccStatus.Caption = "gccStatus"
        Me.gccStatus.FieldName = "Status"
        Me.gccStatus.MinWidth = 23
        Me.gccStatus.Name = "gccStatus"
        Me.gccStatus.OptionsColumn.AllowEdit = False
        Me.gccStatus.OptionsColumn.ReadOnly = True
        Me.gccStatus.Width = 87
        '
        'gccExchgRate
        '
        Me.gccExchgRate.Caption = "gccExchgRate"
        Me.gccExchgRate.FieldName = "ExchgRateSF"
        Me.gccExchgRate.MinWidth = 23
        Me.gccExchgRate.Name = "gccExchgRate"
        Me.gccExchgRate.Width = 87
        '
        'gccHandlingFee
        '
        Me.gccHandlingFee.Caption = "gccHandlingFee"
        Me.gccHandlingFee.ColumnEdit = Me.calcAmount
        Me.gccHandlingFee.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccHandlingFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccHandlingFee.FieldName = "HandlingFee"
        Me.gccHandlingFee.MinWidth = 25
        Me.gccHandlingFee.Name = "gccHandlingFee"
        Me.gccHandlingFee.Width = 94
        '
        'gccHandlingRate
        '
        Me.gccHandlingRate.Caption = "gccHandlingRate"
        Me.gccHandlingRate.ColumnEdit = Me.calcYield
        Me.gccHandlingRate.DisplayFormat.FormatString = "#,##0.0000%;(#,##0.0000)%;0.00%"
        Me.gccHandlingRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccHandlingRate.FieldName = "HandlingRate"
        Me.gccHandlingRate.MinWidth = 25
        Me.gccHandlingRate.Name = "gccHandlingRate"
        Me.gccHandlingRate.Width = 94
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Horizontal = False
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.grpDCIDetails)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.gcLNKDeal)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.PanelControl3)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1422, 621)
        Me.SplitContainerControl1.SplitterPosition = 413
        Me.SplitContainerControl1.TabIndex = 98
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'dvpLNK
        '
        Me.dvpLNK.ValidateHiddenControls = False
        '
        'UCRDLNKDealEntry
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "UCRDLNKDealEntry"
        Me.Size = New System.Drawing.Size(1422, 621)
        CType(Me.dvpDCI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTenor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcPrincipalAmt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcYTBank.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBaseCurr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCurrencyPair.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtValCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbExcelBasis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcStrikePrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcLNPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcIntAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcUnderlyingUnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpDCIDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDCIDetails.ResumeLayout(False)
        Me.xtsLinkedNote.ResumeLayout(False)
        Me.xtsLinkedNote.PerformLayout()
        CType(Me.rdgTranType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdgLinkedType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mmRemarks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xtcLinkedType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtcLinkedType.ResumeLayout(False)
        Me.xtpLinkedNote.ResumeLayout(False)
        Me.xtpLinkedNote.PerformLayout()
        CType(Me.calcParticipateRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbUnderlyingAsset.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSettCurr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtpDCI.ResumeLayout(False)
        Me.xtpDCI.PerformLayout()
        CType(Me.txtAltCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTreasuryDealer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbRateAmount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbRateAmount.ResumeLayout(False)
        Me.gbRateAmount.PerformLayout()
        CType(Me.pcExpiry, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcExpiry.ResumeLayout(False)
        Me.pcExpiry.PerformLayout()
        CType(Me.chkFXConv.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcExpiryRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcPipSpread.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcSpotPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrincipalCurr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbDateDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbDateDetails.ResumeLayout(False)
        Me.gbDateDetails.PerformLayout()
        CType(Me.dtpStartSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpStartSettleDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpPlaceAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpPlaceAccDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTradeDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpExpiryDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpExpiryDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpMaturityDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpMatAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpMatAccDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.gcLNKDeal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvLNKDeal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRepresentative, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcYield, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcIntReceived, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel1.ResumeLayout(False)
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.dvpLNK, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
