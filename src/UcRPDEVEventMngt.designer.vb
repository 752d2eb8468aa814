Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils

Partial Class UcRPDEVEventMngt
    Inherits DevExpress.XtraEditors.XtraUserControl

    'Required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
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
        Dim GridFormatRule8 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue8 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule9 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue9 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule10 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue10 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule11 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue11 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule12 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue12 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule13 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue13 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule14 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue14 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule15 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue15 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule16 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue16 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule17 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue17 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule18 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue18 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRPDEVEventMngt))
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.gccSelect = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.chkSelect = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.gccEarliersKOPrice = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccEarliestKODate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccKIStatus = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccStatusFlag = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccSatatusDesc = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccKOPrice = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.grpEventList = New DevExpress.XtraEditors.GroupControl()
        Me.gcDEVEvtMngt = New DevExpress.XtraGrid.GridControl()
        Me.gvDEVEvtMngt = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.gbTradeDetails = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gccParcelID = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccMasterID = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccFundCode = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccStockCode = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccStockCurrency = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccUFV = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccCostSC = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gridBand4 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gccStockName = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.meDesc = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.gccFundName = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccAgentCode = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccAgentName = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccCPCode = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccPurchaseDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccMaturityDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccTenor = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gbCouponEvent = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gccLCD = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccNCD = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccSettlementDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccCouponRate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccAccruedCoupon = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccDaysToNCD = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gbEventPeriod = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gccEventID = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccPeriodNo = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccStartDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccEndDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gbUnderlying = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gccUnderlyingCode = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccUnderlyingName = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccUnderlyingCurrency = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccSpotPrice = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccStrikePrice = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccKIPrice = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccULPriceDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccULPrice = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gccKOObservation = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccKODesc = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccPercAwayKO = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccEarliestKOPeriodNo = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccEarliestPeriodKOPrice = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gridBand3 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gccKIObservation = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccPercPerf = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccPercToStrike = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccPercAwayKI = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gbULAccrualEvent = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gccLNBD = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccNBD = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccGearingRatio = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccContractMultiple = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccNoOfUnitsToDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccCostToDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccExRateSCUC = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccKIFractionalUnit = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccKIFractionalPrice = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccKIResidualCash = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.btnEnquiry = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbFundGroup = New FendarenControls.FendarenLookUpEdit()
        Me.cmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.LblFundGroup = New DevExpress.XtraEditors.LabelControl()
        Me.LblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.grpFilterCriteria = New DevExpress.XtraEditors.GroupControl()
        Me.cmbAgentCode = New FendarenControls.FendarenLookUpEdit()
        Me.LblAgentCode = New DevExpress.XtraEditors.LabelControl()
        Me.cmbFundCoID = New FendarenControls.FendarenLookUpEdit()
        Me.LblFundCoID = New DevExpress.XtraEditors.LabelControl()
        Me.btnExcel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSetUL = New DevExpress.XtraEditors.SimpleButton()
        Me.btnClear = New DevExpress.XtraEditors.SimpleButton()
        Me.LblDerType = New DevExpress.XtraEditors.LabelControl()
        Me.cmbDerType = New FendarenControls.FendarenLookUpEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lblHFSplitMethod = New DevExpress.XtraEditors.LabelControl()
        Me.rgHFSplitMethod = New DevExpress.XtraEditors.RadioGroup()
        Me.lblHanldlingFee = New DevExpress.XtraEditors.LabelControl()
        Me.txtHandlingFee = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.exportBtn = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEmail = New DevExpress.XtraEditors.SimpleButton()
        Me.btnFixing = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExecuteCoupon = New DevExpress.XtraEditors.SimpleButton()
        Me.btnKO = New DevExpress.XtraEditors.SimpleButton()
        Me.LblAccDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpAccDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblTradeDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblSettleDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpSettleDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtpTradeDate = New DevExpress.XtraEditors.DateEdit()
        CType(Me.chkSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpEventList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpEventList.SuspendLayout()
        CType(Me.gcDEVEvtMngt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvDEVEvtMngt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.meDesc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundGroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpFilterCriteria, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFilterCriteria.SuspendLayout()
        CType(Me.cmbAgentCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCoID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbDerType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.rgHFSplitMethod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHandlingFee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.dtpAccDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSettleDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTradeDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gccSelect
        '
        Me.gccSelect.Caption = "Select"
        Me.gccSelect.ColumnEdit = Me.chkSelect
        Me.gccSelect.FieldName = "SelectRow"
        Me.gccSelect.MinWidth = 24
        Me.gccSelect.Name = "gccSelect"
        Me.gccSelect.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccSelect.Visible = True
        Me.gccSelect.Width = 94
        '
        'chkSelect
        '
        Me.chkSelect.AutoHeight = False
        Me.chkSelect.Name = "chkSelect"
        '
        'gccEarliersKOPrice
        '
        Me.gccEarliersKOPrice.Caption = "KO Price"
        Me.gccEarliersKOPrice.FieldName = "EarliestKOPrice"
        Me.gccEarliersKOPrice.MinWidth = 24
        Me.gccEarliersKOPrice.Name = "gccEarliersKOPrice"
        Me.gccEarliersKOPrice.OptionsColumn.AllowEdit = False
        Me.gccEarliersKOPrice.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccEarliersKOPrice.Visible = True
        Me.gccEarliersKOPrice.Width = 70
        '
        'gccEarliestKODate
        '
        Me.gccEarliestKODate.Caption = "KO Date"
        Me.gccEarliestKODate.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.gccEarliestKODate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gccEarliestKODate.FieldName = "EarliestKODate"
        Me.gccEarliestKODate.MinWidth = 24
        Me.gccEarliestKODate.Name = "gccEarliestKODate"
        Me.gccEarliestKODate.OptionsColumn.AllowEdit = False
        Me.gccEarliestKODate.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccEarliestKODate.Visible = True
        Me.gccEarliestKODate.Width = 69
        '
        'gccKIStatus
        '
        Me.gccKIStatus.Caption = "KI Status"
        Me.gccKIStatus.FieldName = "KnockInStatus"
        Me.gccKIStatus.MinWidth = 24
        Me.gccKIStatus.Name = "gccKIStatus"
        Me.gccKIStatus.OptionsColumn.AllowEdit = False
        Me.gccKIStatus.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccKIStatus.Visible = True
        Me.gccKIStatus.Width = 94
        '
        'gccStatusFlag
        '
        Me.gccStatusFlag.Caption = "Status Flag"
        Me.gccStatusFlag.FieldName = "StatusFlag"
        Me.gccStatusFlag.MinWidth = 24
        Me.gccStatusFlag.Name = "gccStatusFlag"
        Me.gccStatusFlag.OptionsColumn.AllowEdit = False
        Me.gccStatusFlag.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccStatusFlag.ShowUnboundExpressionMenu = True
        Me.gccStatusFlag.Width = 59
        '
        'gccSatatusDesc
        '
        Me.gccSatatusDesc.Caption = "Status"
        Me.gccSatatusDesc.FieldName = "StatusDesc"
        Me.gccSatatusDesc.MinWidth = 24
        Me.gccSatatusDesc.Name = "gccSatatusDesc"
        Me.gccSatatusDesc.OptionsColumn.AllowEdit = False
        Me.gccSatatusDesc.Visible = True
        Me.gccSatatusDesc.Width = 59
        '
        'gccKOPrice
        '
        Me.gccKOPrice.Caption = "KO Price"
        Me.gccKOPrice.FieldName = "KOPrice"
        Me.gccKOPrice.MinWidth = 24
        Me.gccKOPrice.Name = "gccKOPrice"
        Me.gccKOPrice.OptionsColumn.AllowEdit = False
        Me.gccKOPrice.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccKOPrice.Visible = True
        Me.gccKOPrice.Width = 96
        '
        'grpEventList
        '
        Me.grpEventList.Controls.Add(Me.gcDEVEvtMngt)
        Me.grpEventList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpEventList.Location = New System.Drawing.Point(0, 145)
        Me.grpEventList.Margin = New System.Windows.Forms.Padding(4)
        Me.grpEventList.Name = "grpEventList"
        Me.grpEventList.Size = New System.Drawing.Size(1287, 529)
        Me.grpEventList.TabIndex = 6
        Me.grpEventList.Text = "grpEventList"
        '
        'gcDEVEvtMngt
        '
        Me.gcDEVEvtMngt.Cursor = System.Windows.Forms.Cursors.Default
        Me.gcDEVEvtMngt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcDEVEvtMngt.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4)
        Me.gcDEVEvtMngt.Location = New System.Drawing.Point(2, 28)
        Me.gcDEVEvtMngt.MainView = Me.gvDEVEvtMngt
        Me.gcDEVEvtMngt.Margin = New System.Windows.Forms.Padding(4)
        Me.gcDEVEvtMngt.Name = "gcDEVEvtMngt"
        Me.gcDEVEvtMngt.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.chkSelect, Me.meDesc})
        Me.gcDEVEvtMngt.Size = New System.Drawing.Size(1283, 499)
        Me.gcDEVEvtMngt.TabIndex = 7
        Me.gcDEVEvtMngt.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvDEVEvtMngt})
        '
        'gvDEVEvtMngt
        '
        Me.gvDEVEvtMngt.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.gbTradeDetails, Me.gridBand4, Me.gbCouponEvent, Me.gbEventPeriod, Me.gbUnderlying, Me.gridBand1, Me.gridBand3, Me.gbULAccrualEvent, Me.gridBand2})
        Me.gvDEVEvtMngt.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.gccSatatusDesc, Me.gccStatusFlag, Me.gccMasterID, Me.gccEventID, Me.gccStartDate, Me.gccEndDate, Me.gccSettlementDate, Me.gccPurchaseDate, Me.gccStockCode, Me.gccStockName, Me.gccUnderlyingCode, Me.gccUnderlyingName, Me.gccStrikePrice, Me.gccKOPrice, Me.gccContractMultiple, Me.gccGearingRatio, Me.gccUnderlyingCurrency, Me.gccCouponRate, Me.gccAccruedCoupon, Me.gccLNBD, Me.gccNBD, Me.gccEarliestKODate, Me.gccEarliersKOPrice, Me.gccNoOfUnitsToDate, Me.gccCostToDate, Me.gccUFV, Me.gccFundCode, Me.gccNCD, Me.gccLCD, Me.gccSelect, Me.gccKODesc, Me.gccCPCode, Me.gccAgentCode, Me.gccKOObservation, Me.gccFundName, Me.gccTenor, Me.gccPercAwayKO, Me.gccMaturityDate, Me.gccULPrice, Me.gccULPriceDate, Me.gccKIPrice, Me.gccSpotPrice, Me.gccKIObservation, Me.gccKIStatus, Me.gccParcelID, Me.gccPercAwayKI, Me.gccPercPerf, Me.gccKIResidualCash, Me.gccKIFractionalUnit, Me.gccKIFractionalPrice, Me.gccPeriodNo, Me.gccEarliestKOPeriodNo, Me.gccEarliestPeriodKOPrice, Me.gccDaysToNCD, Me.gccExRateSCUC, Me.gccCostSC, Me.gccStockCurrency, Me.gccPercToStrike, Me.gccAgentName})
        Me.gvDEVEvtMngt.DetailHeight = 431
        GridFormatRule1.ApplyToRow = True
        GridFormatRule1.Column = Me.gccSelect
        GridFormatRule1.ColumnApplyTo = Me.gccSelect
        GridFormatRule1.Description = Nothing
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = True
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule2.Column = Me.gccEarliersKOPrice
        GridFormatRule2.ColumnApplyTo = Me.gccEarliersKOPrice
        GridFormatRule2.Description = Nothing
        GridFormatRule2.Name = "Format1"
        FormatConditionRuleValue2.Appearance.BackColor = System.Drawing.Color.OrangeRed
        FormatConditionRuleValue2.Appearance.ForeColor = System.Drawing.Color.White
        FormatConditionRuleValue2.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue2.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.GreaterOrEqual
        FormatConditionRuleValue2.Value1 = 0.0R
        GridFormatRule2.Rule = FormatConditionRuleValue2
        GridFormatRule3.Column = Me.gccEarliersKOPrice
        GridFormatRule3.ColumnApplyTo = Me.gccEarliestKODate
        GridFormatRule3.Description = Nothing
        GridFormatRule3.Name = "Format2"
        FormatConditionRuleValue3.Appearance.BackColor = System.Drawing.Color.OrangeRed
        FormatConditionRuleValue3.Appearance.ForeColor = System.Drawing.Color.White
        FormatConditionRuleValue3.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue3.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue3.Condition = DevExpress.XtraEditors.FormatCondition.GreaterOrEqual
        FormatConditionRuleValue3.Value1 = 0.0R
        GridFormatRule3.Rule = FormatConditionRuleValue3
        GridFormatRule4.Column = Me.gccKIStatus
        GridFormatRule4.ColumnApplyTo = Me.gccKIStatus
        GridFormatRule4.Description = Nothing
        GridFormatRule4.Name = "Format4"
        FormatConditionRuleValue4.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        FormatConditionRuleValue4.Appearance.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue4.Appearance.ForeColor = System.Drawing.Color.White
        FormatConditionRuleValue4.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue4.Appearance.Options.UseFont = True
        FormatConditionRuleValue4.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue4.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue4.Value1 = "Knock In"
        GridFormatRule4.Rule = FormatConditionRuleValue4
        GridFormatRule5.Column = Me.gccStatusFlag
        GridFormatRule5.ColumnApplyTo = Me.gccSatatusDesc
        GridFormatRule5.Description = Nothing
        GridFormatRule5.Name = "Format3"
        FormatConditionRuleValue5.Appearance.BackColor = System.Drawing.Color.Orange
        FormatConditionRuleValue5.Appearance.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue5.Appearance.ForeColor = System.Drawing.Color.White
        FormatConditionRuleValue5.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue5.Appearance.Options.UseFont = True
        FormatConditionRuleValue5.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue5.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue5.Value1 = "KO"
        GridFormatRule5.Rule = FormatConditionRuleValue5
        GridFormatRule6.Column = Me.gccStatusFlag
        GridFormatRule6.ColumnApplyTo = Me.gccSatatusDesc
        GridFormatRule6.Description = Nothing
        GridFormatRule6.Name = "Format5"
        FormatConditionRuleValue6.Appearance.BackColor = System.Drawing.Color.Orange
        FormatConditionRuleValue6.Appearance.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue6.Appearance.ForeColor = System.Drawing.Color.White
        FormatConditionRuleValue6.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue6.Appearance.Options.UseFont = True
        FormatConditionRuleValue6.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue6.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue6.Value1 = "KI"
        GridFormatRule6.Rule = FormatConditionRuleValue6
        GridFormatRule7.Column = Me.gccStatusFlag
        GridFormatRule7.ColumnApplyTo = Me.gccSatatusDesc
        GridFormatRule7.Description = Nothing
        GridFormatRule7.Name = "Format6"
        FormatConditionRuleValue7.Appearance.BackColor = System.Drawing.Color.Orange
        FormatConditionRuleValue7.Appearance.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue7.Appearance.ForeColor = System.Drawing.Color.White
        FormatConditionRuleValue7.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue7.Appearance.Options.UseFont = True
        FormatConditionRuleValue7.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue7.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue7.Value1 = "FX"
        GridFormatRule7.Rule = FormatConditionRuleValue7
        GridFormatRule8.Column = Me.gccStatusFlag
        GridFormatRule8.ColumnApplyTo = Me.gccSatatusDesc
        GridFormatRule8.Description = Nothing
        GridFormatRule8.Name = "Format7"
        FormatConditionRuleValue8.Appearance.BackColor = System.Drawing.Color.Orange
        FormatConditionRuleValue8.Appearance.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue8.Appearance.ForeColor = System.Drawing.Color.White
        FormatConditionRuleValue8.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue8.Appearance.Options.UseFont = True
        FormatConditionRuleValue8.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue8.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue8.Value1 = "CP"
        GridFormatRule8.Rule = FormatConditionRuleValue8
        GridFormatRule9.Column = Me.gccStatusFlag
        GridFormatRule9.ColumnApplyTo = Me.gccSatatusDesc
        GridFormatRule9.Description = Nothing
        GridFormatRule9.Name = "Format8"
        FormatConditionRuleValue9.Appearance.BackColor = System.Drawing.Color.Red
        FormatConditionRuleValue9.Appearance.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue9.Appearance.ForeColor = System.Drawing.Color.White
        FormatConditionRuleValue9.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue9.Appearance.Options.UseFont = True
        FormatConditionRuleValue9.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue9.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue9.Value1 = "PSKI"
        GridFormatRule9.Rule = FormatConditionRuleValue9
        GridFormatRule10.Column = Me.gccStatusFlag
        GridFormatRule10.ColumnApplyTo = Me.gccSatatusDesc
        GridFormatRule10.Description = Nothing
        GridFormatRule10.Name = "Format9"
        FormatConditionRuleValue10.Appearance.BackColor = System.Drawing.Color.Red
        FormatConditionRuleValue10.Appearance.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue10.Appearance.ForeColor = System.Drawing.Color.White
        FormatConditionRuleValue10.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue10.Appearance.Options.UseFont = True
        FormatConditionRuleValue10.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue10.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue10.Value1 = "PSKO"
        GridFormatRule10.Rule = FormatConditionRuleValue10
        GridFormatRule11.Column = Me.gccStatusFlag
        GridFormatRule11.ColumnApplyTo = Me.gccSatatusDesc
        GridFormatRule11.Description = Nothing
        GridFormatRule11.Name = "Format10"
        FormatConditionRuleValue11.Appearance.BackColor = System.Drawing.Color.Red
        FormatConditionRuleValue11.Appearance.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue11.Appearance.ForeColor = System.Drawing.Color.White
        FormatConditionRuleValue11.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue11.Appearance.Options.UseFont = True
        FormatConditionRuleValue11.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue11.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue11.Value1 = "PSFX"
        GridFormatRule11.Rule = FormatConditionRuleValue11
        GridFormatRule12.Column = Me.gccStatusFlag
        GridFormatRule12.ColumnApplyTo = Me.gccSatatusDesc
        GridFormatRule12.Description = Nothing
        GridFormatRule12.Name = "Format11"
        FormatConditionRuleValue12.Appearance.BackColor = System.Drawing.Color.Red
        FormatConditionRuleValue12.Appearance.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue12.Appearance.ForeColor = System.Drawing.Color.White
        FormatConditionRuleValue12.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue12.Appearance.Options.UseFont = True
        FormatConditionRuleValue12.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue12.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue12.Value1 = "PSCP"
        GridFormatRule12.Rule = FormatConditionRuleValue12
        GridFormatRule13.Column = Me.gccStatusFlag
        GridFormatRule13.ColumnApplyTo = Me.gccSatatusDesc
        GridFormatRule13.Description = Nothing
        GridFormatRule13.Name = "Format12"
        FormatConditionRuleValue13.Appearance.BackColor = System.Drawing.Color.Red
        FormatConditionRuleValue13.Appearance.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue13.Appearance.ForeColor = System.Drawing.Color.White
        FormatConditionRuleValue13.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue13.Appearance.Options.UseFont = True
        FormatConditionRuleValue13.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue13.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue13.Value1 = "PSM"
        GridFormatRule13.Rule = FormatConditionRuleValue13
        GridFormatRule14.Column = Me.gccStatusFlag
        GridFormatRule14.ColumnApplyTo = Me.gccSatatusDesc
        GridFormatRule14.Description = Nothing
        GridFormatRule14.Name = "Format13"
        FormatConditionRuleValue14.Appearance.BackColor = System.Drawing.Color.Orange
        FormatConditionRuleValue14.Appearance.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue14.Appearance.ForeColor = System.Drawing.Color.White
        FormatConditionRuleValue14.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue14.Appearance.Options.UseFont = True
        FormatConditionRuleValue14.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue14.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue14.Value1 = "M"
        GridFormatRule14.Rule = FormatConditionRuleValue14
        GridFormatRule15.Column = Me.gccStatusFlag
        GridFormatRule15.ColumnApplyTo = Me.gccSatatusDesc
        GridFormatRule15.Description = Nothing
        GridFormatRule15.Name = "Format14"
        FormatConditionRuleValue15.Appearance.BackColor = System.Drawing.Color.Orange
        FormatConditionRuleValue15.Appearance.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue15.Appearance.ForeColor = System.Drawing.Color.White
        FormatConditionRuleValue15.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue15.Appearance.Options.UseFont = True
        FormatConditionRuleValue15.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue15.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue15.Value1 = "EX"
        GridFormatRule15.Rule = FormatConditionRuleValue15
        GridFormatRule16.Column = Me.gccStatusFlag
        GridFormatRule16.ColumnApplyTo = Me.gccSatatusDesc
        GridFormatRule16.Description = Nothing
        GridFormatRule16.Name = "Format15"
        FormatConditionRuleValue16.Appearance.BackColor = System.Drawing.Color.Red
        FormatConditionRuleValue16.Appearance.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue16.Appearance.ForeColor = System.Drawing.Color.White
        FormatConditionRuleValue16.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue16.Appearance.Options.UseFont = True
        FormatConditionRuleValue16.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue16.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue16.Value1 = "PSEX"
        GridFormatRule16.Rule = FormatConditionRuleValue16
        GridFormatRule17.Column = Me.gccStatusFlag
        GridFormatRule17.ColumnApplyTo = Me.gccSatatusDesc
        GridFormatRule17.Description = Nothing
        GridFormatRule17.Name = "Format16"
        FormatConditionRuleValue17.Appearance.BackColor = System.Drawing.Color.Orange
        FormatConditionRuleValue17.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue17.Appearance.ForeColor = System.Drawing.Color.White
        FormatConditionRuleValue17.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue17.Appearance.Options.UseFont = True
        FormatConditionRuleValue17.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue17.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue17.Value1 = "EP"
        GridFormatRule17.Rule = FormatConditionRuleValue17
        GridFormatRule18.Column = Me.gccStatusFlag
        GridFormatRule18.ColumnApplyTo = Me.gccSatatusDesc
        GridFormatRule18.Description = Nothing
        GridFormatRule18.Name = "Format17"
        FormatConditionRuleValue18.Appearance.BackColor = System.Drawing.Color.Red
        FormatConditionRuleValue18.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue18.Appearance.ForeColor = System.Drawing.Color.White
        FormatConditionRuleValue18.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue18.Appearance.Options.UseFont = True
        FormatConditionRuleValue18.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue18.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue18.Value1 = "PSEP"
        GridFormatRule18.Rule = FormatConditionRuleValue18
        Me.gvDEVEvtMngt.FormatRules.Add(GridFormatRule1)
        Me.gvDEVEvtMngt.FormatRules.Add(GridFormatRule2)
        Me.gvDEVEvtMngt.FormatRules.Add(GridFormatRule3)
        Me.gvDEVEvtMngt.FormatRules.Add(GridFormatRule4)
        Me.gvDEVEvtMngt.FormatRules.Add(GridFormatRule5)
        Me.gvDEVEvtMngt.FormatRules.Add(GridFormatRule6)
        Me.gvDEVEvtMngt.FormatRules.Add(GridFormatRule7)
        Me.gvDEVEvtMngt.FormatRules.Add(GridFormatRule8)
        Me.gvDEVEvtMngt.FormatRules.Add(GridFormatRule9)
        Me.gvDEVEvtMngt.FormatRules.Add(GridFormatRule10)
        Me.gvDEVEvtMngt.FormatRules.Add(GridFormatRule11)
        Me.gvDEVEvtMngt.FormatRules.Add(GridFormatRule12)
        Me.gvDEVEvtMngt.FormatRules.Add(GridFormatRule13)
        Me.gvDEVEvtMngt.FormatRules.Add(GridFormatRule14)
        Me.gvDEVEvtMngt.FormatRules.Add(GridFormatRule15)
        Me.gvDEVEvtMngt.FormatRules.Add(GridFormatRule16)
        Me.gvDEVEvtMngt.FormatRules.Add(GridFormatRule17)
        Me.gvDEVEvtMngt.FormatRules.Add(GridFormatRule18)
        Me.gvDEVEvtMngt.GridControl = Me.gcDEVEvtMngt
        Me.gvDEVEvtMngt.GroupCount = 1
        Me.gvDEVEvtMngt.Name = "gvDEVEvtMngt"
        Me.gvDEVEvtMngt.OptionsEditForm.PopupEditFormWidth = 933
        Me.gvDEVEvtMngt.OptionsView.AllowCellMerge = True
        Me.gvDEVEvtMngt.OptionsView.ColumnAutoWidth = False
        Me.gvDEVEvtMngt.OptionsView.ShowFooter = True
        Me.gvDEVEvtMngt.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gccParcelID, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'gbTradeDetails
        '
        Me.gbTradeDetails.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        Me.gbTradeDetails.AppearanceHeader.Options.UseFont = True
        Me.gbTradeDetails.AppearanceHeader.Options.UseTextOptions = True
        Me.gbTradeDetails.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gbTradeDetails.Caption = "Trade Details"
        Me.gbTradeDetails.Columns.Add(Me.gccSelect)
        Me.gbTradeDetails.Columns.Add(Me.gccSatatusDesc)
        Me.gbTradeDetails.Columns.Add(Me.gccStatusFlag)
        Me.gbTradeDetails.Columns.Add(Me.gccParcelID)
        Me.gbTradeDetails.Columns.Add(Me.gccMasterID)
        Me.gbTradeDetails.Columns.Add(Me.gccFundCode)
        Me.gbTradeDetails.Columns.Add(Me.gccStockCode)
        Me.gbTradeDetails.Columns.Add(Me.gccStockCurrency)
        Me.gbTradeDetails.Columns.Add(Me.gccUFV)
        Me.gbTradeDetails.Columns.Add(Me.gccCostSC)
        Me.gbTradeDetails.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.gbTradeDetails.MinWidth = 12
        Me.gbTradeDetails.Name = "gbTradeDetails"
        Me.gbTradeDetails.VisibleIndex = 0
        Me.gbTradeDetails.Width = 713
        '
        'gccParcelID
        '
        Me.gccParcelID.Caption = "Parcel ID"
        Me.gccParcelID.FieldName = "ParcelID"
        Me.gccParcelID.MinWidth = 24
        Me.gccParcelID.Name = "gccParcelID"
        Me.gccParcelID.OptionsColumn.AllowEdit = False
        Me.gccParcelID.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccParcelID.Width = 94
        '
        'gccMasterID
        '
        Me.gccMasterID.Caption = "Master ID"
        Me.gccMasterID.FieldName = "qMasterID"
        Me.gccMasterID.MinWidth = 24
        Me.gccMasterID.Name = "gccMasterID"
        Me.gccMasterID.OptionsColumn.AllowEdit = False
        Me.gccMasterID.Visible = True
        Me.gccMasterID.Width = 87
        '
        'gccFundCode
        '
        Me.gccFundCode.Caption = "Port. Fund Code"
        Me.gccFundCode.FieldName = "qFundCode"
        Me.gccFundCode.MinWidth = 24
        Me.gccFundCode.Name = "gccFundCode"
        Me.gccFundCode.OptionsColumn.AllowEdit = False
        Me.gccFundCode.Visible = True
        Me.gccFundCode.Width = 111
        '
        'gccStockCode
        '
        Me.gccStockCode.Caption = "Stock Code"
        Me.gccStockCode.FieldName = "qStockCode"
        Me.gccStockCode.MinWidth = 24
        Me.gccStockCode.Name = "gccStockCode"
        Me.gccStockCode.OptionsColumn.ReadOnly = True
        Me.gccStockCode.Visible = True
        Me.gccStockCode.Width = 80
        '
        'gccStockCurrency
        '
        Me.gccStockCurrency.Caption = "Stock Currency"
        Me.gccStockCurrency.FieldName = "StockCurrency"
        Me.gccStockCurrency.MinWidth = 24
        Me.gccStockCurrency.Name = "gccStockCurrency"
        Me.gccStockCurrency.Visible = True
        Me.gccStockCurrency.Width = 94
        '
        'gccUFV
        '
        Me.gccUFV.Caption = "Face Value"
        Me.gccUFV.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccUFV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccUFV.FieldName = "UnitFaceValue"
        Me.gccUFV.MinWidth = 24
        Me.gccUFV.Name = "gccUFV"
        Me.gccUFV.OptionsColumn.AllowEdit = False
        Me.gccUFV.Visible = True
        Me.gccUFV.Width = 94
        '
        'gccCostSC
        '
        Me.gccCostSC.Caption = "Cost"
        Me.gccCostSC.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccCostSC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccCostSC.FieldName = "CostSC"
        Me.gccCostSC.MinWidth = 24
        Me.gccCostSC.Name = "gccCostSC"
        Me.gccCostSC.OptionsColumn.AllowEdit = False
        Me.gccCostSC.Visible = True
        Me.gccCostSC.Width = 94
        '
        'gridBand4
        '
        Me.gridBand4.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        Me.gridBand4.AppearanceHeader.Options.UseFont = True
        Me.gridBand4.AppearanceHeader.Options.UseTextOptions = True
        Me.gridBand4.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gridBand4.Caption = "Other Trade Details"
        Me.gridBand4.Columns.Add(Me.gccStockName)
        Me.gridBand4.Columns.Add(Me.gccFundName)
        Me.gridBand4.Columns.Add(Me.gccAgentCode)
        Me.gridBand4.Columns.Add(Me.gccAgentName)
        Me.gridBand4.Columns.Add(Me.gccCPCode)
        Me.gridBand4.Columns.Add(Me.gccPurchaseDate)
        Me.gridBand4.Columns.Add(Me.gccMaturityDate)
        Me.gridBand4.Columns.Add(Me.gccTenor)
        Me.gridBand4.MinWidth = 12
        Me.gridBand4.Name = "gridBand4"
        Me.gridBand4.VisibleIndex = 1
        Me.gridBand4.Width = 775
        '
        'gccStockName
        '
        Me.gccStockName.AppearanceCell.Options.UseTextOptions = True
        Me.gccStockName.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.gccStockName.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.gccStockName.Caption = "Description"
        Me.gccStockName.ColumnEdit = Me.meDesc
        Me.gccStockName.FieldName = "DerDescription"
        Me.gccStockName.MinWidth = 24
        Me.gccStockName.Name = "gccStockName"
        Me.gccStockName.OptionsColumn.AllowEdit = False
        Me.gccStockName.Visible = True
        Me.gccStockName.Width = 101
        '
        'meDesc
        '
        Me.meDesc.Name = "meDesc"
        '
        'gccFundName
        '
        Me.gccFundName.Caption = "Port. Fund Name"
        Me.gccFundName.FieldName = "FundName"
        Me.gccFundName.MinWidth = 24
        Me.gccFundName.Name = "gccFundName"
        Me.gccFundName.OptionsColumn.AllowEdit = False
        Me.gccFundName.Visible = True
        Me.gccFundName.Width = 94
        '
        'gccAgentCode
        '
        Me.gccAgentCode.Caption = "Advisor Code"
        Me.gccAgentCode.FieldName = "qAgentCode"
        Me.gccAgentCode.MinWidth = 24
        Me.gccAgentCode.Name = "gccAgentCode"
        Me.gccAgentCode.OptionsColumn.AllowEdit = False
        Me.gccAgentCode.Visible = True
        Me.gccAgentCode.Width = 94
        '
        'gccAgentName
        '
        Me.gccAgentName.Caption = "Advisor Name"
        Me.gccAgentName.FieldName = "AgentName"
        Me.gccAgentName.MinWidth = 24
        Me.gccAgentName.Name = "gccAgentName"
        Me.gccAgentName.Visible = True
        Me.gccAgentName.Width = 94
        '
        'gccCPCode
        '
        Me.gccCPCode.Caption = "Issuer Code"
        Me.gccCPCode.FieldName = "qIssuerCode"
        Me.gccCPCode.MinWidth = 24
        Me.gccCPCode.Name = "gccCPCode"
        Me.gccCPCode.OptionsColumn.AllowEdit = False
        Me.gccCPCode.Visible = True
        Me.gccCPCode.Width = 94
        '
        'gccPurchaseDate
        '
        Me.gccPurchaseDate.AppearanceCell.Options.UseTextOptions = True
        Me.gccPurchaseDate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccPurchaseDate.Caption = "Purchase Date"
        Me.gccPurchaseDate.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.gccPurchaseDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gccPurchaseDate.FieldName = "PurchaseDate"
        Me.gccPurchaseDate.MinWidth = 24
        Me.gccPurchaseDate.Name = "gccPurchaseDate"
        Me.gccPurchaseDate.OptionsColumn.AllowEdit = False
        Me.gccPurchaseDate.Visible = True
        '
        'gccMaturityDate
        '
        Me.gccMaturityDate.AppearanceCell.Options.UseTextOptions = True
        Me.gccMaturityDate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccMaturityDate.Caption = "Maturity Date"
        Me.gccMaturityDate.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.gccMaturityDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gccMaturityDate.FieldName = "MaturityDate"
        Me.gccMaturityDate.MinWidth = 24
        Me.gccMaturityDate.Name = "gccMaturityDate"
        Me.gccMaturityDate.OptionsColumn.AllowEdit = False
        Me.gccMaturityDate.Visible = True
        Me.gccMaturityDate.Width = 129
        '
        'gccTenor
        '
        Me.gccTenor.Caption = "Days to Maturity"
        Me.gccTenor.FieldName = "DaysToMaturity"
        Me.gccTenor.MinWidth = 24
        Me.gccTenor.Name = "gccTenor"
        Me.gccTenor.OptionsColumn.AllowEdit = False
        Me.gccTenor.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[True]
        Me.gccTenor.Visible = True
        Me.gccTenor.Width = 94
        '
        'gbCouponEvent
        '
        Me.gbCouponEvent.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        Me.gbCouponEvent.AppearanceHeader.Options.UseFont = True
        Me.gbCouponEvent.AppearanceHeader.Options.UseTextOptions = True
        Me.gbCouponEvent.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gbCouponEvent.Caption = "Coupon | Fixing" & Global.Microsoft.VisualBasic.ChrW(160) & "Event"
        Me.gbCouponEvent.Columns.Add(Me.gccLCD)
        Me.gbCouponEvent.Columns.Add(Me.gccNCD)
        Me.gbCouponEvent.Columns.Add(Me.gccSettlementDate)
        Me.gbCouponEvent.Columns.Add(Me.gccCouponRate)
        Me.gbCouponEvent.Columns.Add(Me.gccAccruedCoupon)
        Me.gbCouponEvent.Columns.Add(Me.gccDaysToNCD)
        Me.gbCouponEvent.MinWidth = 12
        Me.gbCouponEvent.Name = "gbCouponEvent"
        Me.gbCouponEvent.VisibleIndex = 2
        Me.gbCouponEvent.Width = 477
        '
        'gccLCD
        '
        Me.gccLCD.AppearanceCell.Options.UseTextOptions = True
        Me.gccLCD.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccLCD.Caption = "Start Date"
        Me.gccLCD.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.gccLCD.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gccLCD.FieldName = "LCD"
        Me.gccLCD.MinWidth = 24
        Me.gccLCD.Name = "gccLCD"
        Me.gccLCD.OptionsColumn.AllowEdit = False
        Me.gccLCD.Visible = True
        Me.gccLCD.Width = 108
        '
        'gccNCD
        '
        Me.gccNCD.AppearanceCell.Options.UseTextOptions = True
        Me.gccNCD.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccNCD.Caption = "End Date"
        Me.gccNCD.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.gccNCD.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gccNCD.FieldName = "NCD"
        Me.gccNCD.MinWidth = 24
        Me.gccNCD.Name = "gccNCD"
        Me.gccNCD.OptionsColumn.AllowEdit = False
        Me.gccNCD.Visible = True
        Me.gccNCD.Width = 80
        '
        'gccSettlementDate
        '
        Me.gccSettlementDate.AppearanceCell.Options.UseTextOptions = True
        Me.gccSettlementDate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccSettlementDate.Caption = "Settlement Date"
        Me.gccSettlementDate.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.gccSettlementDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gccSettlementDate.FieldName = "SettlementDate"
        Me.gccSettlementDate.MinWidth = 24
        Me.gccSettlementDate.Name = "gccSettlementDate"
        Me.gccSettlementDate.OptionsColumn.AllowEdit = False
        Me.gccSettlementDate.Visible = True
        Me.gccSettlementDate.Width = 59
        '
        'gccCouponRate
        '
        Me.gccCouponRate.Caption = "Coupon Rate"
        Me.gccCouponRate.DisplayFormat.FormatString = "#,##0.00%"
        Me.gccCouponRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccCouponRate.FieldName = "PurchaseYTM"
        Me.gccCouponRate.MinWidth = 24
        Me.gccCouponRate.Name = "gccCouponRate"
        Me.gccCouponRate.OptionsColumn.AllowEdit = False
        Me.gccCouponRate.Visible = True
        Me.gccCouponRate.Width = 66
        '
        'gccAccruedCoupon
        '
        Me.gccAccruedCoupon.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccAccruedCoupon.AppearanceCell.Options.UseBackColor = True
        Me.gccAccruedCoupon.Caption = "Accrued Coupon"
        Me.gccAccruedCoupon.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccAccruedCoupon.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccAccruedCoupon.FieldName = "AccruedInterestSC"
        Me.gccAccruedCoupon.MinWidth = 24
        Me.gccAccruedCoupon.Name = "gccAccruedCoupon"
        Me.gccAccruedCoupon.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccAccruedCoupon.Visible = True
        Me.gccAccruedCoupon.Width = 70
        '
        'gccDaysToNCD
        '
        Me.gccDaysToNCD.Caption = "Days to NCD | NFD"
        Me.gccDaysToNCD.FieldName = "DaysToNCD"
        Me.gccDaysToNCD.MinWidth = 24
        Me.gccDaysToNCD.Name = "gccDaysToNCD"
        Me.gccDaysToNCD.OptionsColumn.AllowEdit = False
        Me.gccDaysToNCD.OptionsColumn.ReadOnly = True
        Me.gccDaysToNCD.Visible = True
        Me.gccDaysToNCD.Width = 94
        '
        'gbEventPeriod
        '
        Me.gbEventPeriod.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        Me.gbEventPeriod.AppearanceHeader.Options.UseFont = True
        Me.gbEventPeriod.AppearanceHeader.Options.UseTextOptions = True
        Me.gbEventPeriod.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gbEventPeriod.Caption = "Active Observation Period"
        Me.gbEventPeriod.Columns.Add(Me.gccEventID)
        Me.gbEventPeriod.Columns.Add(Me.gccPeriodNo)
        Me.gbEventPeriod.Columns.Add(Me.gccStartDate)
        Me.gbEventPeriod.Columns.Add(Me.gccEndDate)
        Me.gbEventPeriod.MinWidth = 12
        Me.gbEventPeriod.Name = "gbEventPeriod"
        Me.gbEventPeriod.VisibleIndex = 3
        Me.gbEventPeriod.Width = 258
        '
        'gccEventID
        '
        Me.gccEventID.Caption = "Event ID"
        Me.gccEventID.FieldName = "qEventID"
        Me.gccEventID.MinWidth = 24
        Me.gccEventID.Name = "gccEventID"
        Me.gccEventID.OptionsColumn.AllowEdit = False
        Me.gccEventID.Width = 59
        '
        'gccPeriodNo
        '
        Me.gccPeriodNo.AppearanceCell.Options.UseTextOptions = True
        Me.gccPeriodNo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccPeriodNo.Caption = "Period No"
        Me.gccPeriodNo.DisplayFormat.FormatString = "#,##0;-;-"
        Me.gccPeriodNo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccPeriodNo.FieldName = "PeriodNo"
        Me.gccPeriodNo.MinWidth = 24
        Me.gccPeriodNo.Name = "gccPeriodNo"
        Me.gccPeriodNo.OptionsColumn.AllowEdit = False
        Me.gccPeriodNo.Visible = True
        Me.gccPeriodNo.Width = 114
        '
        'gccStartDate
        '
        Me.gccStartDate.AppearanceCell.Options.UseTextOptions = True
        Me.gccStartDate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccStartDate.Caption = "Start Date"
        Me.gccStartDate.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.gccStartDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gccStartDate.FieldName = "StartDate"
        Me.gccStartDate.MinWidth = 24
        Me.gccStartDate.Name = "gccStartDate"
        Me.gccStartDate.OptionsColumn.AllowEdit = False
        Me.gccStartDate.Visible = True
        Me.gccStartDate.Width = 71
        '
        'gccEndDate
        '
        Me.gccEndDate.AppearanceCell.Options.UseTextOptions = True
        Me.gccEndDate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccEndDate.Caption = "End Date"
        Me.gccEndDate.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.gccEndDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gccEndDate.FieldName = "EndDate"
        Me.gccEndDate.MinWidth = 24
        Me.gccEndDate.Name = "gccEndDate"
        Me.gccEndDate.OptionsColumn.AllowEdit = False
        Me.gccEndDate.Visible = True
        Me.gccEndDate.Width = 73
        '
        'gbUnderlying
        '
        Me.gbUnderlying.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        Me.gbUnderlying.AppearanceHeader.Options.UseFont = True
        Me.gbUnderlying.AppearanceHeader.Options.UseTextOptions = True
        Me.gbUnderlying.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gbUnderlying.Caption = "Underlying Share"
        Me.gbUnderlying.Columns.Add(Me.gccUnderlyingCode)
        Me.gbUnderlying.Columns.Add(Me.gccUnderlyingName)
        Me.gbUnderlying.Columns.Add(Me.gccUnderlyingCurrency)
        Me.gbUnderlying.Columns.Add(Me.gccSpotPrice)
        Me.gbUnderlying.Columns.Add(Me.gccStrikePrice)
        Me.gbUnderlying.Columns.Add(Me.gccKIPrice)
        Me.gbUnderlying.Columns.Add(Me.gccKOPrice)
        Me.gbUnderlying.Columns.Add(Me.gccULPriceDate)
        Me.gbUnderlying.Columns.Add(Me.gccULPrice)
        Me.gbUnderlying.MinWidth = 12
        Me.gbUnderlying.Name = "gbUnderlying"
        Me.gbUnderlying.VisibleIndex = 4
        Me.gbUnderlying.Width = 730
        '
        'gccUnderlyingCode
        '
        Me.gccUnderlyingCode.Caption = "Underlying Code"
        Me.gccUnderlyingCode.FieldName = "qUnderlyingCode"
        Me.gccUnderlyingCode.MinWidth = 24
        Me.gccUnderlyingCode.Name = "gccUnderlyingCode"
        Me.gccUnderlyingCode.OptionsColumn.AllowEdit = False
        Me.gccUnderlyingCode.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccUnderlyingCode.Visible = True
        Me.gccUnderlyingCode.Width = 56
        '
        'gccUnderlyingName
        '
        Me.gccUnderlyingName.Caption = "Underlying Name"
        Me.gccUnderlyingName.FieldName = "UnderlyingName"
        Me.gccUnderlyingName.MinWidth = 24
        Me.gccUnderlyingName.Name = "gccUnderlyingName"
        Me.gccUnderlyingName.OptionsColumn.AllowEdit = False
        Me.gccUnderlyingName.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccUnderlyingName.Visible = True
        Me.gccUnderlyingName.Width = 56
        '
        'gccUnderlyingCurrency
        '
        Me.gccUnderlyingCurrency.Caption = "Currency"
        Me.gccUnderlyingCurrency.FieldName = "UnderlyingCurrency"
        Me.gccUnderlyingCurrency.MinWidth = 24
        Me.gccUnderlyingCurrency.Name = "gccUnderlyingCurrency"
        Me.gccUnderlyingCurrency.OptionsColumn.AllowEdit = False
        Me.gccUnderlyingCurrency.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccUnderlyingCurrency.Visible = True
        Me.gccUnderlyingCurrency.Width = 65
        '
        'gccSpotPrice
        '
        Me.gccSpotPrice.Caption = "Spot Price"
        Me.gccSpotPrice.FieldName = "SpotPrice"
        Me.gccSpotPrice.MinWidth = 24
        Me.gccSpotPrice.Name = "gccSpotPrice"
        Me.gccSpotPrice.OptionsColumn.AllowEdit = False
        Me.gccSpotPrice.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccSpotPrice.Visible = True
        Me.gccSpotPrice.Width = 94
        '
        'gccStrikePrice
        '
        Me.gccStrikePrice.Caption = "Strike Price"
        Me.gccStrikePrice.FieldName = "StrikePrice"
        Me.gccStrikePrice.MinWidth = 24
        Me.gccStrikePrice.Name = "gccStrikePrice"
        Me.gccStrikePrice.OptionsColumn.AllowEdit = False
        Me.gccStrikePrice.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccStrikePrice.Visible = True
        Me.gccStrikePrice.Width = 91
        '
        'gccKIPrice
        '
        Me.gccKIPrice.Caption = "KI Price"
        Me.gccKIPrice.FieldName = "KIPrice"
        Me.gccKIPrice.MinWidth = 24
        Me.gccKIPrice.Name = "gccKIPrice"
        Me.gccKIPrice.OptionsColumn.AllowEdit = False
        Me.gccKIPrice.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccKIPrice.Visible = True
        '
        'gccULPriceDate
        '
        Me.gccULPriceDate.AppearanceCell.Options.UseTextOptions = True
        Me.gccULPriceDate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccULPriceDate.Caption = "Current Val. Date"
        Me.gccULPriceDate.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.gccULPriceDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gccULPriceDate.FieldName = "U_PriceDate"
        Me.gccULPriceDate.MinWidth = 24
        Me.gccULPriceDate.Name = "gccULPriceDate"
        Me.gccULPriceDate.OptionsColumn.AllowEdit = False
        Me.gccULPriceDate.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccULPriceDate.Visible = True
        Me.gccULPriceDate.Width = 103
        '
        'gccULPrice
        '
        Me.gccULPrice.Caption = "Current Price"
        Me.gccULPrice.FieldName = "U_Price"
        Me.gccULPrice.MinWidth = 24
        Me.gccULPrice.Name = "gccULPrice"
        Me.gccULPrice.OptionsColumn.AllowEdit = False
        Me.gccULPrice.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccULPrice.Visible = True
        Me.gccULPrice.Width = 94
        '
        'gridBand1
        '
        Me.gridBand1.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        Me.gridBand1.AppearanceHeader.Options.UseFont = True
        Me.gridBand1.AppearanceHeader.Options.UseTextOptions = True
        Me.gridBand1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gridBand1.Caption = "Knock Out"
        Me.gridBand1.Columns.Add(Me.gccKOObservation)
        Me.gridBand1.Columns.Add(Me.gccKODesc)
        Me.gridBand1.Columns.Add(Me.gccPercAwayKO)
        Me.gridBand1.Columns.Add(Me.gccEarliestKOPeriodNo)
        Me.gridBand1.Columns.Add(Me.gccEarliestPeriodKOPrice)
        Me.gridBand1.Columns.Add(Me.gccEarliestKODate)
        Me.gridBand1.Columns.Add(Me.gccEarliersKOPrice)
        Me.gridBand1.MinWidth = 12
        Me.gridBand1.Name = "gridBand1"
        Me.gridBand1.VisibleIndex = 5
        Me.gridBand1.Width = 533
        '
        'gccKOObservation
        '
        Me.gccKOObservation.Caption = "Observation"
        Me.gccKOObservation.FieldName = "KOObservation"
        Me.gccKOObservation.MinWidth = 24
        Me.gccKOObservation.Name = "gccKOObservation"
        Me.gccKOObservation.OptionsColumn.AllowEdit = False
        Me.gccKOObservation.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccKOObservation.Visible = True
        Me.gccKOObservation.Width = 103
        '
        'gccKODesc
        '
        Me.gccKODesc.Caption = "KO Status"
        Me.gccKODesc.FieldName = "KnockOutStatus"
        Me.gccKODesc.MinWidth = 24
        Me.gccKODesc.Name = "gccKODesc"
        Me.gccKODesc.OptionsColumn.AllowEdit = False
        Me.gccKODesc.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccKODesc.Width = 94
        '
        'gccPercAwayKO
        '
        Me.gccPercAwayKO.Caption = "% to KO"
        Me.gccPercAwayKO.DisplayFormat.FormatString = "p2"
        Me.gccPercAwayKO.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccPercAwayKO.FieldName = "Perc_ToKO"
        Me.gccPercAwayKO.MinWidth = 24
        Me.gccPercAwayKO.Name = "gccPercAwayKO"
        Me.gccPercAwayKO.OptionsColumn.AllowEdit = False
        Me.gccPercAwayKO.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccPercAwayKO.Visible = True
        Me.gccPercAwayKO.Width = 103
        '
        'gccEarliestKOPeriodNo
        '
        Me.gccEarliestKOPeriodNo.AppearanceCell.Options.UseTextOptions = True
        Me.gccEarliestKOPeriodNo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccEarliestKOPeriodNo.Caption = "KO Period No"
        Me.gccEarliestKOPeriodNo.FieldName = "EarliestKOPeriodNo"
        Me.gccEarliestKOPeriodNo.MinWidth = 24
        Me.gccEarliestKOPeriodNo.Name = "gccEarliestKOPeriodNo"
        Me.gccEarliestKOPeriodNo.OptionsColumn.AllowEdit = False
        Me.gccEarliestKOPeriodNo.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccEarliestKOPeriodNo.Visible = True
        Me.gccEarliestKOPeriodNo.Width = 94
        '
        'gccEarliestPeriodKOPrice
        '
        Me.gccEarliestPeriodKOPrice.Caption = "Period KO Price"
        Me.gccEarliestPeriodKOPrice.FieldName = "EarliestPeriodKOPrice"
        Me.gccEarliestPeriodKOPrice.MinWidth = 24
        Me.gccEarliestPeriodKOPrice.Name = "gccEarliestPeriodKOPrice"
        Me.gccEarliestPeriodKOPrice.OptionsColumn.AllowEdit = False
        Me.gccEarliestPeriodKOPrice.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccEarliestPeriodKOPrice.Visible = True
        Me.gccEarliestPeriodKOPrice.Width = 94
        '
        'gridBand3
        '
        Me.gridBand3.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        Me.gridBand3.AppearanceHeader.Options.UseFont = True
        Me.gridBand3.AppearanceHeader.Options.UseTextOptions = True
        Me.gridBand3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gridBand3.Caption = "Knock In"
        Me.gridBand3.Columns.Add(Me.gccKIObservation)
        Me.gridBand3.Columns.Add(Me.gccPercPerf)
        Me.gridBand3.Columns.Add(Me.gccPercToStrike)
        Me.gridBand3.Columns.Add(Me.gccPercAwayKI)
        Me.gridBand3.Columns.Add(Me.gccKIStatus)
        Me.gridBand3.MinWidth = 12
        Me.gridBand3.Name = "gridBand3"
        Me.gridBand3.VisibleIndex = 6
        Me.gridBand3.Width = 484
        '
        'gccKIObservation
        '
        Me.gccKIObservation.Caption = "KI Observation"
        Me.gccKIObservation.FieldName = "KIObservation"
        Me.gccKIObservation.MinWidth = 24
        Me.gccKIObservation.Name = "gccKIObservation"
        Me.gccKIObservation.OptionsColumn.AllowEdit = False
        Me.gccKIObservation.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccKIObservation.Visible = True
        Me.gccKIObservation.Width = 94
        '
        'gccPercPerf
        '
        Me.gccPercPerf.Caption = "Performance %"
        Me.gccPercPerf.DisplayFormat.FormatString = "p2"
        Me.gccPercPerf.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccPercPerf.FieldName = "Perc_Perf"
        Me.gccPercPerf.MinWidth = 24
        Me.gccPercPerf.Name = "gccPercPerf"
        Me.gccPercPerf.OptionsColumn.AllowEdit = False
        Me.gccPercPerf.OptionsColumn.ReadOnly = True
        Me.gccPercPerf.Visible = True
        Me.gccPercPerf.Width = 108
        '
        'gccPercToStrike
        '
        Me.gccPercToStrike.Caption = "% to Strike"
        Me.gccPercToStrike.DisplayFormat.FormatString = "p2"
        Me.gccPercToStrike.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccPercToStrike.FieldName = "Perc_ToStrike"
        Me.gccPercToStrike.MinWidth = 24
        Me.gccPercToStrike.Name = "gccPercToStrike"
        Me.gccPercToStrike.OptionsColumn.AllowEdit = False
        Me.gccPercToStrike.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccPercToStrike.Visible = True
        Me.gccPercToStrike.Width = 94
        '
        'gccPercAwayKI
        '
        Me.gccPercAwayKI.Caption = "% to KI"
        Me.gccPercAwayKI.DisplayFormat.FormatString = "p2"
        Me.gccPercAwayKI.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccPercAwayKI.FieldName = "Perc_ToKI"
        Me.gccPercAwayKI.MinWidth = 24
        Me.gccPercAwayKI.Name = "gccPercAwayKI"
        Me.gccPercAwayKI.OptionsColumn.AllowEdit = False
        Me.gccPercAwayKI.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccPercAwayKI.Visible = True
        Me.gccPercAwayKI.Width = 94
        '
        'gbULAccrualEvent
        '
        Me.gbULAccrualEvent.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        Me.gbULAccrualEvent.AppearanceHeader.Options.UseFont = True
        Me.gbULAccrualEvent.AppearanceHeader.Options.UseTextOptions = True
        Me.gbULAccrualEvent.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gbULAccrualEvent.Caption = "Underlying Accrual Event | Knock In"
        Me.gbULAccrualEvent.Columns.Add(Me.gccLNBD)
        Me.gbULAccrualEvent.Columns.Add(Me.gccNBD)
        Me.gbULAccrualEvent.Columns.Add(Me.gccGearingRatio)
        Me.gbULAccrualEvent.Columns.Add(Me.gccContractMultiple)
        Me.gbULAccrualEvent.Columns.Add(Me.gccNoOfUnitsToDate)
        Me.gbULAccrualEvent.Columns.Add(Me.gccCostToDate)
        Me.gbULAccrualEvent.Columns.Add(Me.gccExRateSCUC)
        Me.gbULAccrualEvent.Columns.Add(Me.gccKIFractionalUnit)
        Me.gbULAccrualEvent.Columns.Add(Me.gccKIFractionalPrice)
        Me.gbULAccrualEvent.Columns.Add(Me.gccKIResidualCash)
        Me.gbULAccrualEvent.MinWidth = 12
        Me.gbULAccrualEvent.Name = "gbULAccrualEvent"
        Me.gbULAccrualEvent.VisibleIndex = 7
        Me.gbULAccrualEvent.Width = 872
        '
        'gccLNBD
        '
        Me.gccLNBD.Caption = "< Strike (Days)"
        Me.gccLNBD.FieldName = "SumAccuDecu_LNBD"
        Me.gccLNBD.MinWidth = 24
        Me.gccLNBD.Name = "gccLNBD"
        Me.gccLNBD.OptionsColumn.AllowEdit = False
        Me.gccLNBD.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccLNBD.Visible = True
        Me.gccLNBD.Width = 59
        '
        'gccNBD
        '
        Me.gccNBD.Caption = ">= Strike (Days)"
        Me.gccNBD.FieldName = "SumAccuDecu_NBD"
        Me.gccNBD.MinWidth = 24
        Me.gccNBD.Name = "gccNBD"
        Me.gccNBD.OptionsColumn.AllowEdit = False
        Me.gccNBD.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccNBD.Visible = True
        Me.gccNBD.Width = 59
        '
        'gccGearingRatio
        '
        Me.gccGearingRatio.Caption = "Gearing Ratio"
        Me.gccGearingRatio.FieldName = "GearingRatio"
        Me.gccGearingRatio.MinWidth = 24
        Me.gccGearingRatio.Name = "gccGearingRatio"
        Me.gccGearingRatio.OptionsColumn.AllowEdit = False
        Me.gccGearingRatio.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccGearingRatio.Visible = True
        Me.gccGearingRatio.Width = 94
        '
        'gccContractMultiple
        '
        Me.gccContractMultiple.Caption = "Contract Size"
        Me.gccContractMultiple.FieldName = "iContractMultiple"
        Me.gccContractMultiple.MinWidth = 24
        Me.gccContractMultiple.Name = "gccContractMultiple"
        Me.gccContractMultiple.OptionsColumn.AllowEdit = False
        Me.gccContractMultiple.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccContractMultiple.Visible = True
        Me.gccContractMultiple.Width = 89
        '
        'gccNoOfUnitsToDate
        '
        Me.gccNoOfUnitsToDate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccNoOfUnitsToDate.AppearanceCell.Options.UseBackColor = True
        Me.gccNoOfUnitsToDate.Caption = "Units to Date"
        Me.gccNoOfUnitsToDate.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccNoOfUnitsToDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccNoOfUnitsToDate.FieldName = "NoOfUnitToDate"
        Me.gccNoOfUnitsToDate.MinWidth = 24
        Me.gccNoOfUnitsToDate.Name = "gccNoOfUnitsToDate"
        Me.gccNoOfUnitsToDate.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccNoOfUnitsToDate.Visible = True
        Me.gccNoOfUnitsToDate.Width = 87
        '
        'gccCostToDate
        '
        Me.gccCostToDate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccCostToDate.AppearanceCell.Options.UseBackColor = True
        Me.gccCostToDate.Caption = "Cost To Date"
        Me.gccCostToDate.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccCostToDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccCostToDate.FieldName = "CostToDate"
        Me.gccCostToDate.MinWidth = 24
        Me.gccCostToDate.Name = "gccCostToDate"
        Me.gccCostToDate.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccCostToDate.Visible = True
        Me.gccCostToDate.Width = 108
        '
        'gccExRateSCUC
        '
        Me.gccExRateSCUC.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccExRateSCUC.AppearanceCell.Options.UseBackColor = True
        Me.gccExRateSCUC.Caption = "FX Rate"
        Me.gccExRateSCUC.DisplayFormat.FormatString = "n4"
        Me.gccExRateSCUC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccExRateSCUC.FieldName = "ExRateSCUC"
        Me.gccExRateSCUC.MinWidth = 24
        Me.gccExRateSCUC.Name = "gccExRateSCUC"
        Me.gccExRateSCUC.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccExRateSCUC.Visible = True
        Me.gccExRateSCUC.Width = 94
        '
        'gccKIFractionalUnit
        '
        Me.gccKIFractionalUnit.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccKIFractionalUnit.AppearanceCell.Options.UseBackColor = True
        Me.gccKIFractionalUnit.Caption = "KI Fractional Unit"
        Me.gccKIFractionalUnit.DisplayFormat.FormatString = "n8"
        Me.gccKIFractionalUnit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccKIFractionalUnit.FieldName = "KIFractionalUnit"
        Me.gccKIFractionalUnit.MinWidth = 24
        Me.gccKIFractionalUnit.Name = "gccKIFractionalUnit"
        Me.gccKIFractionalUnit.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccKIFractionalUnit.Visible = True
        Me.gccKIFractionalUnit.Width = 94
        '
        'gccKIFractionalPrice
        '
        Me.gccKIFractionalPrice.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccKIFractionalPrice.AppearanceCell.Options.UseBackColor = True
        Me.gccKIFractionalPrice.Caption = "KI Closing Price"
        Me.gccKIFractionalPrice.DisplayFormat.FormatString = "n6"
        Me.gccKIFractionalPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccKIFractionalPrice.FieldName = "KIFractionalPrice"
        Me.gccKIFractionalPrice.MinWidth = 24
        Me.gccKIFractionalPrice.Name = "gccKIFractionalPrice"
        Me.gccKIFractionalPrice.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccKIFractionalPrice.Visible = True
        Me.gccKIFractionalPrice.Width = 94
        '
        'gccKIResidualCash
        '
        Me.gccKIResidualCash.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccKIResidualCash.AppearanceCell.Options.UseBackColor = True
        Me.gccKIResidualCash.Caption = "Residual Cash (SC)"
        Me.gccKIResidualCash.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccKIResidualCash.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccKIResidualCash.FieldName = "KIResidualCash"
        Me.gccKIResidualCash.MinWidth = 24
        Me.gccKIResidualCash.Name = "gccKIResidualCash"
        Me.gccKIResidualCash.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccKIResidualCash.Visible = True
        Me.gccKIResidualCash.Width = 94
        '
        'gridBand2
        '
        Me.gridBand2.Caption = "gridBand2"
        Me.gridBand2.MinWidth = 12
        Me.gridBand2.Name = "gridBand2"
        Me.gridBand2.Visible = False
        Me.gridBand2.VisibleIndex = -1
        '
        'btnEnquiry
        '
        Me.btnEnquiry.ImageOptions.Image = My.Resources.Resources.Fendaren_Search
        Me.btnEnquiry.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnEnquiry.Location = New System.Drawing.Point(772, 44)
        Me.btnEnquiry.Margin = New System.Windows.Forms.Padding(4)
        Me.btnEnquiry.Name = "btnEnquiry"
        Me.btnEnquiry.Size = New System.Drawing.Size(104, 80)
        Me.btnEnquiry.TabIndex = 5
        Me.btnEnquiry.TabStop = False
        Me.btnEnquiry.Text = "btnEnquiry"
        '
        'cmbFundGroup
        '
        Me.cmbFundGroup.Location = New System.Drawing.Point(175, 70)
        Me.cmbFundGroup.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbFundGroup.Name = "cmbFundGroup"
        Me.cmbFundGroup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Right)})
        Me.cmbFundGroup.Properties.DropDownRows = 8
        Me.cmbFundGroup.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundGroup.Properties.HotTrackItems = False
        Me.cmbFundGroup.Properties.NullText = ""
        Me.cmbFundGroup.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundGroup.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundGroup.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundGroup.Size = New System.Drawing.Size(175, 22)
        Me.cmbFundGroup.TabIndex = 2
        '
        'cmbStockCode
        '
        Me.cmbStockCode.Location = New System.Drawing.Point(175, 102)
        Me.cmbStockCode.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbStockCode.Name = "cmbStockCode"
        Me.cmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Right)})
        Me.cmbStockCode.Properties.DropDownRows = 8
        Me.cmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbStockCode.Properties.HotTrackItems = False
        Me.cmbStockCode.Properties.NullText = ""
        Me.cmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbStockCode.Size = New System.Drawing.Size(175, 22)
        Me.cmbStockCode.TabIndex = 3
        '
        'LblFundGroup
        '
        Me.LblFundGroup.Location = New System.Drawing.Point(24, 75)
        Me.LblFundGroup.Margin = New System.Windows.Forms.Padding(4)
        Me.LblFundGroup.Name = "LblFundGroup"
        Me.LblFundGroup.Size = New System.Drawing.Size(78, 16)
        Me.LblFundGroup.TabIndex = 3
        Me.LblFundGroup.Text = "LblFundGroup"
        '
        'LblStockCode
        '
        Me.LblStockCode.Location = New System.Drawing.Point(24, 107)
        Me.LblStockCode.Margin = New System.Windows.Forms.Padding(4)
        Me.LblStockCode.Name = "LblStockCode"
        Me.LblStockCode.Size = New System.Drawing.Size(76, 16)
        Me.LblStockCode.TabIndex = 5
        Me.LblStockCode.Text = "LblStockCode"
        '
        'grpFilterCriteria
        '
        Me.grpFilterCriteria.Controls.Add(Me.cmbAgentCode)
        Me.grpFilterCriteria.Controls.Add(Me.LblAgentCode)
        Me.grpFilterCriteria.Controls.Add(Me.cmbFundCoID)
        Me.grpFilterCriteria.Controls.Add(Me.LblFundCoID)
        Me.grpFilterCriteria.Controls.Add(Me.btnExcel)
        Me.grpFilterCriteria.Controls.Add(Me.btnSetUL)
        Me.grpFilterCriteria.Controls.Add(Me.btnClear)
        Me.grpFilterCriteria.Controls.Add(Me.LblDerType)
        Me.grpFilterCriteria.Controls.Add(Me.cmbDerType)
        Me.grpFilterCriteria.Controls.Add(Me.btnEnquiry)
        Me.grpFilterCriteria.Controls.Add(Me.cmbFundGroup)
        Me.grpFilterCriteria.Controls.Add(Me.cmbStockCode)
        Me.grpFilterCriteria.Controls.Add(Me.LblFundGroup)
        Me.grpFilterCriteria.Controls.Add(Me.LblStockCode)
        Me.grpFilterCriteria.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpFilterCriteria.Location = New System.Drawing.Point(0, 0)
        Me.grpFilterCriteria.Margin = New System.Windows.Forms.Padding(4)
        Me.grpFilterCriteria.Name = "grpFilterCriteria"
        Me.grpFilterCriteria.Size = New System.Drawing.Size(1287, 145)
        Me.grpFilterCriteria.TabIndex = 9
        Me.grpFilterCriteria.Text = "grpFilterCriteria"
        '
        'cmbAgentCode
        '
        Me.cmbAgentCode.Location = New System.Drawing.Point(548, 42)
        Me.cmbAgentCode.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbAgentCode.Name = "cmbAgentCode"
        Me.cmbAgentCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Right)})
        Me.cmbAgentCode.Properties.DropDownRows = 8
        Me.cmbAgentCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbAgentCode.Properties.HotTrackItems = False
        Me.cmbAgentCode.Properties.NullText = ""
        Me.cmbAgentCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbAgentCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbAgentCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbAgentCode.Size = New System.Drawing.Size(175, 22)
        Me.cmbAgentCode.TabIndex = 18
        '
        'LblAgentCode
        '
        Me.LblAgentCode.Location = New System.Drawing.Point(408, 44)
        Me.LblAgentCode.Margin = New System.Windows.Forms.Padding(4)
        Me.LblAgentCode.Name = "LblAgentCode"
        Me.LblAgentCode.Size = New System.Drawing.Size(78, 16)
        Me.LblAgentCode.TabIndex = 19
        Me.LblAgentCode.Text = "LblAgentCode"
        '
        'cmbFundCoID
        '
        Me.cmbFundCoID.Location = New System.Drawing.Point(548, 73)
        Me.cmbFundCoID.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbFundCoID.Name = "cmbFundCoID"
        Me.cmbFundCoID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Right)})
        Me.cmbFundCoID.Properties.DropDownRows = 8
        Me.cmbFundCoID.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCoID.Properties.HotTrackItems = False
        Me.cmbFundCoID.Properties.NullText = ""
        Me.cmbFundCoID.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCoID.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCoID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCoID.Size = New System.Drawing.Size(175, 22)
        Me.cmbFundCoID.TabIndex = 4
        '
        'LblFundCoID
        '
        Me.LblFundCoID.Location = New System.Drawing.Point(408, 74)
        Me.LblFundCoID.Margin = New System.Windows.Forms.Padding(4)
        Me.LblFundCoID.Name = "LblFundCoID"
        Me.LblFundCoID.Size = New System.Drawing.Size(71, 16)
        Me.LblFundCoID.TabIndex = 15
        Me.LblFundCoID.Text = "LblFundCoID"
        '
        'btnExcel
        '
        Me.btnExcel.ImageOptions.Image = My.Resources.Resources.Fendaren_Excel
        Me.btnExcel.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnExcel.Location = New System.Drawing.Point(1108, 44)
        Me.btnExcel.Margin = New System.Windows.Forms.Padding(4)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(104, 80)
        Me.btnExcel.TabIndex = 8
        Me.btnExcel.TabStop = False
        Me.btnExcel.Text = "Excel"
        '
        'btnSetUL
        '
        Me.btnSetUL.ImageOptions.Image = CType(resources.GetObject("btnSetUL.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSetUL.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSetUL.Location = New System.Drawing.Point(996, 44)
        Me.btnSetUL.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSetUL.Name = "btnSetUL"
        Me.btnSetUL.Size = New System.Drawing.Size(104, 80)
        Me.btnSetUL.TabIndex = 7
        Me.btnSetUL.TabStop = False
        Me.btnSetUL.Text = "Set | View" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Event" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'btnClear
        '
        Me.btnClear.ImageOptions.Image = My.Resources.Resources.Fendaren_Clear
        Me.btnClear.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnClear.Location = New System.Drawing.Point(883, 44)
        Me.btnClear.Margin = New System.Windows.Forms.Padding(4)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(104, 80)
        Me.btnClear.TabIndex = 6
        Me.btnClear.TabStop = False
        Me.btnClear.Text = "btnClear"
        '
        'LblDerType
        '
        Me.LblDerType.Location = New System.Drawing.Point(24, 44)
        Me.LblDerType.Margin = New System.Windows.Forms.Padding(4)
        Me.LblDerType.Name = "LblDerType"
        Me.LblDerType.Size = New System.Drawing.Size(64, 16)
        Me.LblDerType.TabIndex = 10
        Me.LblDerType.Text = "LblDerType"
        '
        'cmbDerType
        '
        Me.cmbDerType.Location = New System.Drawing.Point(175, 42)
        Me.cmbDerType.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbDerType.Name = "cmbDerType"
        Me.cmbDerType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Right)})
        Me.cmbDerType.Properties.DropDownRows = 8
        Me.cmbDerType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbDerType.Properties.HotTrackItems = False
        Me.cmbDerType.Properties.NullText = ""
        Me.cmbDerType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbDerType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbDerType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbDerType.Size = New System.Drawing.Size(175, 22)
        Me.cmbDerType.TabIndex = 1
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.lblHFSplitMethod)
        Me.PanelControl1.Controls.Add(Me.rgHFSplitMethod)
        Me.PanelControl1.Controls.Add(Me.lblHanldlingFee)
        Me.PanelControl1.Controls.Add(Me.txtHandlingFee)
        Me.PanelControl1.Controls.Add(Me.PanelControl3)
        Me.PanelControl1.Controls.Add(Me.LblAccDate)
        Me.PanelControl1.Controls.Add(Me.dtpAccDate)
        Me.PanelControl1.Controls.Add(Me.LblTradeDate)
        Me.PanelControl1.Controls.Add(Me.lblSettleDate)
        Me.PanelControl1.Controls.Add(Me.dtpSettleDate)
        Me.PanelControl1.Controls.Add(Me.dtpTradeDate)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 674)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4, 1, 4, 1)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1287, 159)
        Me.PanelControl1.TabIndex = 10
        '
        'lblHFSplitMethod
        '
        Me.lblHFSplitMethod.Location = New System.Drawing.Point(23, 58)
        Me.lblHFSplitMethod.Margin = New System.Windows.Forms.Padding(4, 1, 4, 1)
        Me.lblHFSplitMethod.Name = "lblHFSplitMethod"
        Me.lblHFSplitMethod.Size = New System.Drawing.Size(95, 16)
        Me.lblHFSplitMethod.TabIndex = 213
        Me.lblHFSplitMethod.Text = "lblHFSplitMethod"
        '
        'rgHFSplitMethod
        '
        Me.rgHFSplitMethod.Location = New System.Drawing.Point(158, 43)
        Me.rgHFSplitMethod.Margin = New System.Windows.Forms.Padding(4, 1, 4, 1)
        Me.rgHFSplitMethod.Name = "rgHFSplitMethod"
        Me.rgHFSplitMethod.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("PRO-RATE", "Pro-Rate"), New DevExpress.XtraEditors.Controls.RadioGroupItem("FIXED", "Fixed"), New DevExpress.XtraEditors.Controls.RadioGroupItem("SPLIT-EQUAL", "Split Equal")})
        Me.rgHFSplitMethod.Size = New System.Drawing.Size(192, 76)
        Me.rgHFSplitMethod.TabIndex = 10
        '
        'lblHanldlingFee
        '
        Me.lblHanldlingFee.Location = New System.Drawing.Point(23, 17)
        Me.lblHanldlingFee.Margin = New System.Windows.Forms.Padding(4, 1, 4, 1)
        Me.lblHanldlingFee.Name = "lblHanldlingFee"
        Me.lblHanldlingFee.Size = New System.Drawing.Size(86, 16)
        Me.lblHanldlingFee.TabIndex = 211
        Me.lblHanldlingFee.Text = "lblHanldlingFee"
        '
        'txtHandlingFee
        '
        Me.txtHandlingFee.Location = New System.Drawing.Point(158, 15)
        Me.txtHandlingFee.Margin = New System.Windows.Forms.Padding(4, 1, 4, 1)
        Me.txtHandlingFee.Name = "txtHandlingFee"
        Me.txtHandlingFee.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtHandlingFee.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtHandlingFee.Properties.MaskSettings.Set("mask", "n")
        Me.txtHandlingFee.Properties.UseMaskAsDisplayFormat = True
        Me.txtHandlingFee.Size = New System.Drawing.Size(192, 22)
        Me.txtHandlingFee.TabIndex = 9
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.PanelControl4)
        Me.PanelControl3.Controls.Add(Me.PanelControl2)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl3.Location = New System.Drawing.Point(715, 2)
        Me.PanelControl3.Margin = New System.Windows.Forms.Padding(4, 1, 4, 1)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(570, 155)
        Me.PanelControl3.TabIndex = 209
        '
        'PanelControl4
        '
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl4.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl4.Margin = New System.Windows.Forms.Padding(4, 1, 4, 1)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(570, 71)
        Me.PanelControl4.TabIndex = 209
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.exportBtn)
        Me.PanelControl2.Controls.Add(Me.btnEmail)
        Me.PanelControl2.Controls.Add(Me.btnFixing)
        Me.PanelControl2.Controls.Add(Me.btnExecuteCoupon)
        Me.PanelControl2.Controls.Add(Me.btnKO)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 71)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(4, 1, 4, 1)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(570, 84)
        Me.PanelControl2.TabIndex = 208
        '
        'exportBtn
        '
        Me.exportBtn.Dock = System.Windows.Forms.DockStyle.Right
        Me.exportBtn.ImageOptions.Image = My.Resources.Resources.Fendaren_Print
        Me.exportBtn.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.exportBtn.Location = New System.Drawing.Point(-5, 0)
        Me.exportBtn.Margin = New System.Windows.Forms.Padding(4)
        Me.exportBtn.Name = "exportBtn"
        Me.exportBtn.Size = New System.Drawing.Size(115, 84)
        Me.exportBtn.TabIndex = 14
        Me.exportBtn.TabStop = False
        Me.exportBtn.Text = "Export"
        Me.exportBtn.Visible = False
        '
        'btnEmail
        '
        Me.btnEmail.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnEmail.ImageOptions.Image = CType(resources.GetObject("btnEmail.ImageOptions.Image"), System.Drawing.Image)
        Me.btnEmail.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnEmail.Location = New System.Drawing.Point(110, 0)
        Me.btnEmail.Margin = New System.Windows.Forms.Padding(4)
        Me.btnEmail.Name = "btnEmail"
        Me.btnEmail.Size = New System.Drawing.Size(115, 84)
        Me.btnEmail.TabIndex = 15
        Me.btnEmail.TabStop = False
        Me.btnEmail.Text = "Email"
        Me.btnEmail.Visible = False
        '
        'btnFixing
        '
        Me.btnFixing.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnFixing.ImageOptions.Image = My.Resources.Resources.DerivativeInterestFix
        Me.btnFixing.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnFixing.Location = New System.Drawing.Point(225, 0)
        Me.btnFixing.Margin = New System.Windows.Forms.Padding(4)
        Me.btnFixing.Name = "btnFixing"
        Me.btnFixing.Size = New System.Drawing.Size(115, 84)
        Me.btnFixing.TabIndex = 16
        Me.btnFixing.TabStop = False
        Me.btnFixing.Text = "Fixing"
        '
        'btnExecuteCoupon
        '
        Me.btnExecuteCoupon.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnExecuteCoupon.ImageOptions.Image = My.Resources.Resources.DerivativeInterest
        Me.btnExecuteCoupon.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnExecuteCoupon.Location = New System.Drawing.Point(340, 0)
        Me.btnExecuteCoupon.Margin = New System.Windows.Forms.Padding(4)
        Me.btnExecuteCoupon.Name = "btnExecuteCoupon"
        Me.btnExecuteCoupon.Size = New System.Drawing.Size(115, 84)
        Me.btnExecuteCoupon.TabIndex = 17
        Me.btnExecuteCoupon.TabStop = False
        Me.btnExecuteCoupon.Text = "Create Coupon"
        '
        'btnKO
        '
        Me.btnKO.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnKO.ImageOptions.Image = My.Resources.Resources.DerivativeCurrencyForward
        Me.btnKO.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnKO.Location = New System.Drawing.Point(455, 0)
        Me.btnKO.Margin = New System.Windows.Forms.Padding(4)
        Me.btnKO.Name = "btnKO"
        Me.btnKO.Size = New System.Drawing.Size(115, 84)
        Me.btnKO.TabIndex = 18
        Me.btnKO.TabStop = False
        Me.btnKO.Text = "Knock In | Out" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Close"
        '
        'LblAccDate
        '
        Me.LblAccDate.Location = New System.Drawing.Point(410, 44)
        Me.LblAccDate.Margin = New System.Windows.Forms.Padding(4, 1, 4, 1)
        Me.LblAccDate.Name = "LblAccDate"
        Me.LblAccDate.Size = New System.Drawing.Size(62, 16)
        Me.LblAccDate.TabIndex = 207
        Me.LblAccDate.Text = "LblAccDate"
        '
        'dtpAccDate
        '
        Me.dtpAccDate.EditValue = Nothing
        Me.dtpAccDate.Location = New System.Drawing.Point(531, 42)
        Me.dtpAccDate.Margin = New System.Windows.Forms.Padding(4, 1, 4, 1)
        Me.dtpAccDate.Name = "dtpAccDate"
        Me.dtpAccDate.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtpAccDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpAccDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpAccDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpAccDate.Size = New System.Drawing.Size(178, 22)
        ToolTipTitleItem5.Text = "Spot Date"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Please select Spot Date."
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.dtpAccDate.SuperTip = SuperToolTip5
        Me.dtpAccDate.TabIndex = 12
        '
        'LblTradeDate
        '
        Me.LblTradeDate.Location = New System.Drawing.Point(410, 17)
        Me.LblTradeDate.Margin = New System.Windows.Forms.Padding(4, 1, 4, 1)
        Me.LblTradeDate.Name = "LblTradeDate"
        Me.LblTradeDate.Size = New System.Drawing.Size(76, 16)
        Me.LblTradeDate.TabIndex = 204
        Me.LblTradeDate.Text = "LblTradeDate"
        '
        'lblSettleDate
        '
        Me.lblSettleDate.Location = New System.Drawing.Point(410, 70)
        Me.lblSettleDate.Margin = New System.Windows.Forms.Padding(4, 1, 4, 1)
        Me.lblSettleDate.Name = "lblSettleDate"
        Me.lblSettleDate.Size = New System.Drawing.Size(72, 16)
        Me.lblSettleDate.TabIndex = 205
        Me.lblSettleDate.Text = "lblSettleDate"
        '
        'dtpSettleDate
        '
        Me.dtpSettleDate.EditValue = Nothing
        Me.dtpSettleDate.Location = New System.Drawing.Point(531, 65)
        Me.dtpSettleDate.Margin = New System.Windows.Forms.Padding(4, 1, 4, 1)
        Me.dtpSettleDate.Name = "dtpSettleDate"
        Me.dtpSettleDate.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtpSettleDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpSettleDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpSettleDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpSettleDate.Size = New System.Drawing.Size(178, 22)
        ToolTipTitleItem6.Text = "Spot Date"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Please select Spot Date."
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.dtpSettleDate.SuperTip = SuperToolTip6
        Me.dtpSettleDate.TabIndex = 13
        '
        'dtpTradeDate
        '
        Me.dtpTradeDate.EditValue = Nothing
        Me.dtpTradeDate.Location = New System.Drawing.Point(531, 15)
        Me.dtpTradeDate.Margin = New System.Windows.Forms.Padding(4, 1, 4, 1)
        Me.dtpTradeDate.Name = "dtpTradeDate"
        Me.dtpTradeDate.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtpTradeDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpTradeDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpTradeDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpTradeDate.Size = New System.Drawing.Size(178, 22)
        ToolTipTitleItem7.Text = "Trade Date"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Please select Trade Date."
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.dtpTradeDate.SuperTip = SuperToolTip7
        Me.dtpTradeDate.TabIndex = 11
        '
        'UcRPDEVEventMngt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grpEventList)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.grpFilterCriteria)
        Me.Margin = New System.Windows.Forms.Padding(4, 1, 4, 1)
        Me.Name = "UcRPDEVEventMngt"
        Me.Size = New System.Drawing.Size(1287, 833)
        CType(Me.chkSelect, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpEventList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpEventList.ResumeLayout(False)
        CType(Me.gcDEVEvtMngt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvDEVEvtMngt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.meDesc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundGroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpFilterCriteria, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFilterCriteria.ResumeLayout(False)
        Me.grpFilterCriteria.PerformLayout()
        CType(Me.cmbAgentCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCoID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDerType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.rgHFSplitMethod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHandlingFee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.dtpAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAccDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSettleDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTradeDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
