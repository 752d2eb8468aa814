Partial Class UCRPMultiPurposeCorpExe
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.gcOutputDetails = New DevExpress.XtraEditors.GroupControl()
        Me.chkTransferCost = New DevExpress.XtraEditors.CheckEdit()
        Me.MemoEditRemarks = New DevExpress.XtraEditors.MemoEdit()
        Me.lblRemarks = New DevExpress.XtraEditors.LabelControl()
        Me.dtAccDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblAccountingDate = New DevExpress.XtraEditors.LabelControl()
        Me.OutputStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblOutputStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.dtSettleDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblSettleDate = New DevExpress.XtraEditors.LabelControl()
        Me.gcCorpEvtDetail = New DevExpress.XtraEditors.GroupControl()
        Me.btnSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.lblHoldingBasis = New DevExpress.XtraEditors.LabelControl()
        Me.cboHoldBasis = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.dtValueDate = New DevExpress.XtraEditors.DateEdit()
        Me.CmbStock = New FendarenControls.FendarenLookUpEdit()
        Me.lblValueDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.gcCalculationRatio = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.lblCalcBasis = New DevExpress.XtraEditors.LabelControl()
        Me.lblExpenses = New DevExpress.XtraEditors.LabelControl()
        Me.TxtExpenses = New DevExpress.XtraEditors.TextEdit()
        Me.lblCostRatio = New DevExpress.XtraEditors.LabelControl()
        Me.rgCalcBasis = New DevExpress.XtraEditors.RadioGroup()
        Me.TxtGain = New DevExpress.XtraEditors.TextEdit()
        Me.lblGain = New DevExpress.XtraEditors.LabelControl()
        Me.TxtTaxFree = New DevExpress.XtraEditors.TextEdit()
        Me.TxtCostRatio = New DevExpress.XtraEditors.TextEdit()
        Me.lblTaxFree = New DevExpress.XtraEditors.LabelControl()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.lblUnitsRatioNumerator = New DevExpress.XtraEditors.LabelControl()
        Me.cboRoundingDecPoint = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtUnitDenominator = New DevExpress.XtraEditors.TextEdit()
        Me.cboRoundingOpt = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblUnitsRatioDenominator = New DevExpress.XtraEditors.LabelControl()
        Me.lblRoundingDecPoint = New DevExpress.XtraEditors.LabelControl()
        Me.txtUnitNumerator = New DevExpress.XtraEditors.TextEdit()
        Me.lblRoundingOption = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnImport = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnClear = New DevExpress.XtraEditors.SimpleButton()
        Me.dvpMultiPurpCorpExe = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.gcMPCorpEvt = New DevExpress.XtraGrid.GridControl()
        Me.gvMPCorpEvt = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.FundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvTotalHolding = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvTotalCost = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TranUnitFaceValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtValue = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.TranCostSC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TranCostFC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Gains = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TaxFreeIncome = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ExchangeRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Expenses = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.AssetClass = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Currency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.StockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Remark = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PayDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Proceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccNewTotHolding = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccNewTotCost = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvMasterID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.qBankAccNo = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel1.SuspendLayout()
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel2.SuspendLayout()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.gcOutputDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcOutputDetails.SuspendLayout()
        CType(Me.chkTransferCost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MemoEditRemarks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtAccDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OutputStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtSettleDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcCorpEvtDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcCorpEvtDetail.SuspendLayout()
        CType(Me.cboHoldBasis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtValueDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbStock.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcCalculationRatio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcCalculationRatio.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.TxtExpenses.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgCalcBasis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGain.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTaxFree.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCostRatio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.cboRoundingDecPoint.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUnitDenominator.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboRoundingOpt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUnitNumerator.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.dvpMultiPurpCorpExe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcMPCorpEvt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvMPCorpEvt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtValue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.gcOutputDetails)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.gcCorpEvtDetail)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.gcCalculationRatio)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1160, 291)
        Me.SplitContainerControl1.SplitterPosition = 467
        Me.SplitContainerControl1.TabIndex = 0
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'gcOutputDetails
        '
        Me.gcOutputDetails.Controls.Add(Me.chkTransferCost)
        Me.gcOutputDetails.Controls.Add(Me.MemoEditRemarks)
        Me.gcOutputDetails.Controls.Add(Me.lblRemarks)
        Me.gcOutputDetails.Controls.Add(Me.dtAccDate)
        Me.gcOutputDetails.Controls.Add(Me.lblAccountingDate)
        Me.gcOutputDetails.Controls.Add(Me.OutputStockCode)
        Me.gcOutputDetails.Controls.Add(Me.lblOutputStockCode)
        Me.gcOutputDetails.Controls.Add(Me.dtSettleDate)
        Me.gcOutputDetails.Controls.Add(Me.lblSettleDate)
        Me.gcOutputDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcOutputDetails.Location = New System.Drawing.Point(0, 126)
        Me.gcOutputDetails.Name = "gcOutputDetails"
        Me.gcOutputDetails.Size = New System.Drawing.Size(467, 165)
        Me.gcOutputDetails.TabIndex = 83
        Me.gcOutputDetails.Text = "gcOutputDetails"
        '
        'chkTransferCost
        '
        Me.chkTransferCost.Location = New System.Drawing.Point(319, 32)
        Me.chkTransferCost.Name = "chkTransferCost"
        Me.chkTransferCost.Properties.Caption = "chkTransferCost"
        Me.chkTransferCost.Size = New System.Drawing.Size(134, 18)
        Me.chkTransferCost.TabIndex = 78
        '
        'MemoEditRemarks
        '
        Me.MemoEditRemarks.Location = New System.Drawing.Point(126, 106)
        Me.MemoEditRemarks.Name = "MemoEditRemarks"
        Me.MemoEditRemarks.Size = New System.Drawing.Size(270, 47)
        Me.MemoEditRemarks.TabIndex = 7
        '
        'lblRemarks
        '
        Me.lblRemarks.Location = New System.Drawing.Point(13, 107)
        Me.lblRemarks.Name = "lblRemarks"
        Me.lblRemarks.Size = New System.Drawing.Size(51, 13)
        Me.lblRemarks.TabIndex = 77
        Me.lblRemarks.Text = "lblRemarks"
        '
        'dtAccDate
        '
        Me.dtAccDate.EditValue = Nothing
        Me.dtAccDate.Location = New System.Drawing.Point(126, 81)
        Me.dtAccDate.Name = "dtAccDate"
        Me.dtAccDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtAccDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtAccDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.dtAccDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtAccDate.Size = New System.Drawing.Size(141, 20)
        Me.dtAccDate.TabIndex = 6
        '
        'lblAccountingDate
        '
        Me.lblAccountingDate.Location = New System.Drawing.Point(13, 83)
        Me.lblAccountingDate.Name = "lblAccountingDate"
        Me.lblAccountingDate.Size = New System.Drawing.Size(86, 13)
        Me.lblAccountingDate.TabIndex = 30
        Me.lblAccountingDate.Text = "lblAccountingDate"
        '
        'OutputStockCode
        '
        Me.OutputStockCode.Location = New System.Drawing.Point(126, 31)
        Me.OutputStockCode.Name = "OutputStockCode"
        Me.OutputStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.OutputStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.OutputStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.OutputStockCode.Properties.DropDownRows = 8
        Me.OutputStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.OutputStockCode.Properties.HotTrackItems = False
        Me.OutputStockCode.Properties.NullText = ""
        Me.OutputStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.OutputStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.OutputStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.OutputStockCode.Size = New System.Drawing.Size(141, 20)
        ToolTipTitleItem1.Text = "Stock Code"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Security Code / Main or Mother Security Code which the corporate event will act o" & "n."
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Example Systems Ltd"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.OutputStockCode.SuperTip = SuperToolTip1
        Me.OutputStockCode.TabIndex = 4
        '
        'lblOutputStockCode
        '
        Me.lblOutputStockCode.Location = New System.Drawing.Point(13, 35)
        Me.lblOutputStockCode.Name = "lblOutputStockCode"
        Me.lblOutputStockCode.Size = New System.Drawing.Size(95, 13)
        Me.lblOutputStockCode.TabIndex = 28
        Me.lblOutputStockCode.Text = "lblOutputStockCode"
        '
        'dtSettleDate
        '
        Me.dtSettleDate.EditValue = Nothing
        Me.dtSettleDate.Location = New System.Drawing.Point(126, 56)
        Me.dtSettleDate.Name = "dtSettleDate"
        Me.dtSettleDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtSettleDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtSettleDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.dtSettleDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtSettleDate.Size = New System.Drawing.Size(141, 20)
        Me.dtSettleDate.TabIndex = 5
        '
        'lblSettleDate
        '
        Me.lblSettleDate.Location = New System.Drawing.Point(13, 59)
        Me.lblSettleDate.Name = "lblSettleDate"
        Me.lblSettleDate.Size = New System.Drawing.Size(61, 13)
        Me.lblSettleDate.TabIndex = 9
        Me.lblSettleDate.Text = "lblSettleDate"
        '
        'gcCorpEvtDetail
        '
        Me.gcCorpEvtDetail.AllowTouchScroll = True
        Me.gcCorpEvtDetail.Controls.Add(Me.btnSearch)
        Me.gcCorpEvtDetail.Controls.Add(Me.lblHoldingBasis)
        Me.gcCorpEvtDetail.Controls.Add(Me.cboHoldBasis)
        Me.gcCorpEvtDetail.Controls.Add(Me.dtValueDate)
        Me.gcCorpEvtDetail.Controls.Add(Me.CmbStock)
        Me.gcCorpEvtDetail.Controls.Add(Me.lblValueDate)
        Me.gcCorpEvtDetail.Controls.Add(Me.lblStockCode)
        Me.gcCorpEvtDetail.Dock = System.Windows.Forms.DockStyle.Top
        Me.gcCorpEvtDetail.Location = New System.Drawing.Point(0, 0)
        Me.gcCorpEvtDetail.Name = "gcCorpEvtDetail"
        Me.gcCorpEvtDetail.Size = New System.Drawing.Size(467, 126)
        Me.gcCorpEvtDetail.TabIndex = 1
        Me.gcCorpEvtDetail.Text = "gcCorpEvtDetail"
        '
        'btnSearch
        '
        Me.btnSearch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.btnSearch.ImageOptions.Image = My.Resources.Resources.Fendaren_Search
        Me.btnSearch.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSearch.Location = New System.Drawing.Point(319, 48)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(77, 57)
        Me.btnSearch.TabIndex = 3
        Me.btnSearch.Text = "btnSearch" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'lblHoldingBasis
        '
        Me.lblHoldingBasis.Location = New System.Drawing.Point(13, 64)
        Me.lblHoldingBasis.Name = "lblHoldingBasis"
        Me.lblHoldingBasis.Size = New System.Drawing.Size(69, 13)
        Me.lblHoldingBasis.TabIndex = 17
        Me.lblHoldingBasis.Text = "lblHoldingBasis"
        '
        'cboHoldBasis
        '
        Me.cboHoldBasis.EditValue = "T-1 Holding"
        Me.cboHoldBasis.Location = New System.Drawing.Point(126, 59)
        Me.cboHoldBasis.Name = "cboHoldBasis"
        Me.cboHoldBasis.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cboHoldBasis.Properties.Appearance.Options.UseBackColor = True
        Me.cboHoldBasis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cboHoldBasis.Properties.Items.AddRange(New Object() {"T-1 Holding", "T Holding"})
        Me.cboHoldBasis.Size = New System.Drawing.Size(140, 20)
        Me.cboHoldBasis.TabIndex = 1
        '
        'dtValueDate
        '
        Me.dtValueDate.EditValue = Nothing
        Me.dtValueDate.Location = New System.Drawing.Point(126, 84)
        Me.dtValueDate.Name = "dtValueDate"
        Me.dtValueDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtValueDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtValueDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.dtValueDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtValueDate.Size = New System.Drawing.Size(141, 20)
        Me.dtValueDate.TabIndex = 2
        '
        'CmbStock
        '
        Me.CmbStock.Location = New System.Drawing.Point(126, 35)
        Me.CmbStock.Name = "CmbStock"
        Me.CmbStock.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbStock.Properties.Appearance.Options.UseBackColor = True
        Me.CmbStock.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbStock.Properties.DropDownRows = 8
        Me.CmbStock.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbStock.Properties.HotTrackItems = False
        Me.CmbStock.Properties.NullText = ""
        Me.CmbStock.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbStock.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbStock.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbStock.Size = New System.Drawing.Size(141, 20)
        ToolTipTitleItem3.Text = "Stock Code"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Security Code / Main or Mother Security Code which the corporate event will act o" & "n."
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "Example Systems Ltd"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.CmbStock.SuperTip = SuperToolTip2
        Me.CmbStock.TabIndex = 0
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value cannot be empty"
        Me.dvpMultiPurpCorpExe.SetValidationRule(Me.CmbStock, ConditionValidationRule1)
        '
        'lblValueDate
        '
        Me.lblValueDate.Location = New System.Drawing.Point(13, 87)
        Me.lblValueDate.Name = "lblValueDate"
        Me.lblValueDate.Size = New System.Drawing.Size(59, 13)
        Me.lblValueDate.TabIndex = 7
        Me.lblValueDate.Text = "lblValueDate"
        '
        'lblStockCode
        '
        Me.lblStockCode.Location = New System.Drawing.Point(13, 40)
        Me.lblStockCode.Name = "lblStockCode"
        Me.lblStockCode.Size = New System.Drawing.Size(61, 13)
        Me.lblStockCode.TabIndex = 4
        Me.lblStockCode.Text = "lblStockCode"
        '
        'gcCalculationRatio
        '
        Me.gcCalculationRatio.Controls.Add(Me.PanelControl3)
        Me.gcCalculationRatio.Controls.Add(Me.ShapeContainer1)
        Me.gcCalculationRatio.Controls.Add(Me.PanelControl2)
        Me.gcCalculationRatio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcCalculationRatio.Location = New System.Drawing.Point(0, 0)
        Me.gcCalculationRatio.Name = "gcCalculationRatio"
        Me.gcCalculationRatio.Size = New System.Drawing.Size(683, 291)
        Me.gcCalculationRatio.TabIndex = 77
        Me.gcCalculationRatio.Text = "gcCalculationRatio"
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.lblCalcBasis)
        Me.PanelControl3.Controls.Add(Me.lblExpenses)
        Me.PanelControl3.Controls.Add(Me.TxtExpenses)
        Me.PanelControl3.Controls.Add(Me.lblCostRatio)
        Me.PanelControl3.Controls.Add(Me.rgCalcBasis)
        Me.PanelControl3.Controls.Add(Me.TxtGain)
        Me.PanelControl3.Controls.Add(Me.lblGain)
        Me.PanelControl3.Controls.Add(Me.TxtTaxFree)
        Me.PanelControl3.Controls.Add(Me.TxtCostRatio)
        Me.PanelControl3.Controls.Add(Me.lblTaxFree)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(339, 23)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(342, 266)
        Me.PanelControl3.TabIndex = 81
        '
        'lblCalcBasis
        '
        Me.lblCalcBasis.Location = New System.Drawing.Point(33, 18)
        Me.lblCalcBasis.Name = "lblCalcBasis"
        Me.lblCalcBasis.Size = New System.Drawing.Size(54, 13)
        Me.lblCalcBasis.TabIndex = 76
        Me.lblCalcBasis.Text = "lblCalcBasis"
        '
        'lblExpenses
        '
        Me.lblExpenses.Location = New System.Drawing.Point(33, 113)
        Me.lblExpenses.Name = "lblExpenses"
        Me.lblExpenses.Size = New System.Drawing.Size(56, 13)
        Me.lblExpenses.TabIndex = 74
        Me.lblExpenses.Text = "lblExpenses"
        '
        'TxtExpenses
        '
        Me.TxtExpenses.EditValue = "0.00"
        Me.TxtExpenses.Location = New System.Drawing.Point(166, 110)
        Me.TxtExpenses.Name = "TxtExpenses"
        Me.TxtExpenses.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtExpenses.Properties.Appearance.Options.UseBackColor = True
        Me.TxtExpenses.Properties.Appearance.Options.UseTextOptions = True
        Me.TxtExpenses.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtExpenses.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtExpenses.Size = New System.Drawing.Size(150, 20)
        Me.TxtExpenses.TabIndex = 16
        '
        'lblCostRatio
        '
        Me.lblCostRatio.Location = New System.Drawing.Point(33, 40)
        Me.lblCostRatio.Name = "lblCostRatio"
        Me.lblCostRatio.Size = New System.Drawing.Size(57, 13)
        Me.lblCostRatio.TabIndex = 72
        Me.lblCostRatio.Text = "lblCostRatio"
        '
        'rgCalcBasis
        '
        Me.rgCalcBasis.Location = New System.Drawing.Point(166, 13)
        Me.rgCalcBasis.Name = "rgCalcBasis"
        Me.rgCalcBasis.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "rgiUnit"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "rgiCost")})
        Me.rgCalcBasis.Size = New System.Drawing.Size(150, 23)
        Me.rgCalcBasis.TabIndex = 12
        '
        'TxtGain
        '
        Me.TxtGain.EditValue = "0.00"
        Me.TxtGain.Location = New System.Drawing.Point(166, 61)
        Me.TxtGain.Name = "TxtGain"
        Me.TxtGain.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtGain.Properties.Appearance.Options.UseBackColor = True
        Me.TxtGain.Properties.Appearance.Options.UseTextOptions = True
        Me.TxtGain.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtGain.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtGain.Size = New System.Drawing.Size(150, 20)
        Me.TxtGain.TabIndex = 14
        '
        'lblGain
        '
        Me.lblGain.Location = New System.Drawing.Point(33, 64)
        Me.lblGain.Name = "lblGain"
        Me.lblGain.Size = New System.Drawing.Size(96, 13)
        Me.lblGain.TabIndex = 73
        Me.lblGain.Text = "lblRealisedGain/Loss"
        '
        'TxtTaxFree
        '
        Me.TxtTaxFree.EditValue = "0.00"
        Me.TxtTaxFree.Location = New System.Drawing.Point(166, 86)
        Me.TxtTaxFree.Name = "TxtTaxFree"
        Me.TxtTaxFree.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtTaxFree.Properties.Appearance.Options.UseBackColor = True
        Me.TxtTaxFree.Properties.Appearance.Options.UseTextOptions = True
        Me.TxtTaxFree.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtTaxFree.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtTaxFree.Size = New System.Drawing.Size(150, 20)
        Me.TxtTaxFree.TabIndex = 15
        '
        'TxtCostRatio
        '
        Me.TxtCostRatio.EditValue = "0.00"
        Me.TxtCostRatio.Location = New System.Drawing.Point(166, 37)
        Me.TxtCostRatio.Name = "TxtCostRatio"
        Me.TxtCostRatio.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtCostRatio.Properties.Appearance.Options.UseBackColor = True
        Me.TxtCostRatio.Properties.Appearance.Options.UseTextOptions = True
        Me.TxtCostRatio.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtCostRatio.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtCostRatio.Size = New System.Drawing.Size(150, 20)
        Me.TxtCostRatio.TabIndex = 13
        '
        'lblTaxFree
        '
        Me.lblTaxFree.Location = New System.Drawing.Point(33, 89)
        Me.lblTaxFree.Name = "lblTaxFree"
        Me.lblTaxFree.Size = New System.Drawing.Size(85, 13)
        Me.lblTaxFree.TabIndex = 66
        Me.lblTaxFree.Text = "lblTaxFreeIncome" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(339, 23)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Size = New System.Drawing.Size(342, 266)
        Me.ShapeContainer1.TabIndex = 10
        Me.ShapeContainer1.TabStop = False
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.lblUnitsRatioNumerator)
        Me.PanelControl2.Controls.Add(Me.cboRoundingDecPoint)
        Me.PanelControl2.Controls.Add(Me.txtUnitDenominator)
        Me.PanelControl2.Controls.Add(Me.cboRoundingOpt)
        Me.PanelControl2.Controls.Add(Me.lblUnitsRatioDenominator)
        Me.PanelControl2.Controls.Add(Me.lblRoundingDecPoint)
        Me.PanelControl2.Controls.Add(Me.txtUnitNumerator)
        Me.PanelControl2.Controls.Add(Me.lblRoundingOption)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl2.Location = New System.Drawing.Point(2, 23)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(337, 266)
        Me.PanelControl2.TabIndex = 80
        '
        'lblUnitsRatioNumerator
        '
        Me.lblUnitsRatioNumerator.Location = New System.Drawing.Point(20, 18)
        Me.lblUnitsRatioNumerator.Name = "lblUnitsRatioNumerator"
        Me.lblUnitsRatioNumerator.Size = New System.Drawing.Size(110, 13)
        Me.lblUnitsRatioNumerator.TabIndex = 9
        Me.lblUnitsRatioNumerator.Text = "lblUnitsRatioNumerator"
        '
        'cboRoundingDecPoint
        '
        Me.cboRoundingDecPoint.EditValue = ""
        Me.cboRoundingDecPoint.Location = New System.Drawing.Point(153, 92)
        Me.cboRoundingDecPoint.Name = "cboRoundingDecPoint"
        Me.cboRoundingDecPoint.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cboRoundingDecPoint.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.cboRoundingDecPoint.Properties.Appearance.Options.UseBackColor = True
        Me.cboRoundingDecPoint.Properties.Appearance.Options.UseForeColor = True
        Me.cboRoundingDecPoint.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cboRoundingDecPoint.Properties.Items.AddRange(New Object() {" 1", " 0.1", " 0.01", "100"})
        Me.cboRoundingDecPoint.Size = New System.Drawing.Size(150, 20)
        Me.cboRoundingDecPoint.TabIndex = 11
        '
        'txtUnitDenominator
        '
        Me.txtUnitDenominator.EditValue = "1"
        Me.txtUnitDenominator.Location = New System.Drawing.Point(153, 40)
        Me.txtUnitDenominator.Name = "txtUnitDenominator"
        Me.txtUnitDenominator.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtUnitDenominator.Properties.Appearance.Options.UseBackColor = True
        Me.txtUnitDenominator.Properties.Appearance.Options.UseTextOptions = True
        Me.txtUnitDenominator.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtUnitDenominator.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtUnitDenominator.Size = New System.Drawing.Size(150, 20)
        Me.txtUnitDenominator.TabIndex = 9
        '
        'cboRoundingOpt
        '
        Me.cboRoundingOpt.EditValue = ""
        Me.cboRoundingOpt.Location = New System.Drawing.Point(153, 66)
        Me.cboRoundingOpt.Name = "cboRoundingOpt"
        Me.cboRoundingOpt.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cboRoundingOpt.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.cboRoundingOpt.Properties.Appearance.Options.UseBackColor = True
        Me.cboRoundingOpt.Properties.Appearance.Options.UseForeColor = True
        Me.cboRoundingOpt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cboRoundingOpt.Properties.Items.AddRange(New Object() {"Round To Nearest", "Round Down", "Round Up"})
        Me.cboRoundingOpt.Size = New System.Drawing.Size(150, 20)
        Me.cboRoundingOpt.TabIndex = 10
        '
        'lblUnitsRatioDenominator
        '
        Me.lblUnitsRatioDenominator.Location = New System.Drawing.Point(20, 44)
        Me.lblUnitsRatioDenominator.Name = "lblUnitsRatioDenominator"
        Me.lblUnitsRatioDenominator.Size = New System.Drawing.Size(120, 13)
        Me.lblUnitsRatioDenominator.TabIndex = 67
        Me.lblUnitsRatioDenominator.Text = "lblUnitsRatioDenominator"
        '
        'lblRoundingDecPoint
        '
        Me.lblRoundingDecPoint.Location = New System.Drawing.Point(20, 95)
        Me.lblRoundingDecPoint.Name = "lblRoundingDecPoint"
        Me.lblRoundingDecPoint.Size = New System.Drawing.Size(97, 13)
        Me.lblRoundingDecPoint.TabIndex = 79
        Me.lblRoundingDecPoint.Text = "lblRoundingDecPoint"
        '
        'txtUnitNumerator
        '
        Me.txtUnitNumerator.EditValue = "0"
        Me.txtUnitNumerator.Location = New System.Drawing.Point(153, 15)
        Me.txtUnitNumerator.Name = "txtUnitNumerator"
        Me.txtUnitNumerator.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtUnitNumerator.Properties.Appearance.Options.UseBackColor = True
        Me.txtUnitNumerator.Properties.Appearance.Options.UseTextOptions = True
        Me.txtUnitNumerator.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtUnitNumerator.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtUnitNumerator.Size = New System.Drawing.Size(150, 20)
        Me.txtUnitNumerator.TabIndex = 8
        '
        'lblRoundingOption
        '
        Me.lblRoundingOption.Location = New System.Drawing.Point(20, 69)
        Me.lblRoundingOption.Name = "lblRoundingOption"
        Me.lblRoundingOption.Size = New System.Drawing.Size(87, 13)
        Me.lblRoundingOption.TabIndex = 78
        Me.lblRoundingOption.Text = "lblRoundingOption"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.btnImport)
        Me.PanelControl1.Controls.Add(Me.btnSave)
        Me.PanelControl1.Controls.Add(Me.btnClear)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 291)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1160, 67)
        Me.PanelControl1.TabIndex = 76
        '
        'btnImport
        '
        Me.btnImport.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnImport.ImageOptions.Image = My.Resources.Resources.Fendaren_Import
        Me.btnImport.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnImport.Location = New System.Drawing.Point(894, 2)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(86, 63)
        Me.btnImport.TabIndex = 17
        Me.btnImport.Text = "btnImport"
        '
        'btnSave
        '
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.ImageOptions.Image = My.Resources.Resources.Fendaren_Save
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSave.Location = New System.Drawing.Point(980, 2)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(89, 63)
        Me.btnSave.TabIndex = 18
        Me.btnSave.Text = "btnSave"
        '
        'btnClear
        '
        Me.btnClear.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnClear.ImageOptions.Image = My.Resources.Resources.Fendaren_Clear
        Me.btnClear.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnClear.Location = New System.Drawing.Point(1069, 2)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(89, 63)
        Me.btnClear.TabIndex = 19
        Me.btnClear.Text = "btnClear"
        '
        'dvpMultiPurpCorpExe
        '
        Me.dvpMultiPurpCorpExe.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'gcMPCorpEvt
        '
        Me.gcMPCorpEvt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcMPCorpEvt.Location = New System.Drawing.Point(0, 358)
        Me.gcMPCorpEvt.MainView = Me.gvMPCorpEvt
        Me.gcMPCorpEvt.Name = "gcMPCorpEvt"
        Me.gcMPCorpEvt.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.txtValue})
        Me.gcMPCorpEvt.Size = New System.Drawing.Size(1160, 186)
        Me.gcMPCorpEvt.TabIndex = 18
        Me.gcMPCorpEvt.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvMPCorpEvt})
        '
        'gvMPCorpEvt
        '
        Me.gvMPCorpEvt.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.FundCode, Me.gvTotalHolding, Me.gvTotalCost, Me.TranUnitFaceValue, Me.TranCostSC, Me.TranCostFC, Me.Gains, Me.TaxFreeIncome, Me.ExchangeRate, Me.Expenses, Me.AssetClass, Me.Currency, Me.StockCode, Me.Remark, Me.TradeDate, Me.PayDate, Me.Proceed, Me.gccNewTotHolding, Me.gccNewTotCost, Me.gvMasterID, Me.qBankAccNo})
        Me.gvMPCorpEvt.GridControl = Me.gcMPCorpEvt
        Me.gvMPCorpEvt.Name = "gvMPCorpEvt"
        Me.gvMPCorpEvt.OptionsEditForm.PopupEditFormWidth = 400
        Me.gvMPCorpEvt.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvMPCorpEvt.OptionsView.ColumnAutoWidth = False
        Me.gvMPCorpEvt.OptionsView.ShowFooter = True
        Me.gvMPCorpEvt.OptionsView.ShowGroupPanel = False
        '
        'FundCode
        '
        Me.FundCode.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.FundCode.AppearanceCell.Options.UseBackColor = True
        Me.FundCode.Caption = "FundCode"
        Me.FundCode.FieldName = "FundCode"
        Me.FundCode.Name = "FundCode"
        Me.FundCode.OptionsColumn.AllowEdit = False
        Me.FundCode.Visible = True
        Me.FundCode.VisibleIndex = 0
        '
        'gvTotalHolding
        '
        Me.gvTotalHolding.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.gvTotalHolding.AppearanceCell.Options.UseBackColor = True
        Me.gvTotalHolding.Caption = "TotalHolding"
        Me.gvTotalHolding.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gvTotalHolding.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvTotalHolding.FieldName = "TotalHolding"
        Me.gvTotalHolding.Name = "gvTotalHolding"
        Me.gvTotalHolding.OptionsColumn.AllowEdit = False
        Me.gvTotalHolding.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TotalHolding", "{0:#,##0.00;(#,##0.00);0.00}")})
        Me.gvTotalHolding.Visible = True
        Me.gvTotalHolding.VisibleIndex = 1
        '
        'gvTotalCost
        '
        Me.gvTotalCost.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.gvTotalCost.AppearanceCell.Options.UseBackColor = True
        Me.gvTotalCost.Caption = "TotalCost"
        Me.gvTotalCost.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gvTotalCost.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvTotalCost.FieldName = "TotalCost"
        Me.gvTotalCost.Name = "gvTotalCost"
        Me.gvTotalCost.OptionsColumn.AllowEdit = False
        Me.gvTotalCost.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TotalCost", "{0:#,##0.00;(#,##0.00);0.00}")})
        Me.gvTotalCost.Visible = True
        Me.gvTotalCost.VisibleIndex = 2
        '
        'TranUnitFaceValue
        '
        Me.TranUnitFaceValue.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TranUnitFaceValue.AppearanceCell.Options.UseBackColor = True
        Me.TranUnitFaceValue.Caption = "TranUnitFaceValue"
        Me.TranUnitFaceValue.ColumnEdit = Me.txtValue
        Me.TranUnitFaceValue.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.TranUnitFaceValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TranUnitFaceValue.FieldName = "TranUnitFaceValue"
        Me.TranUnitFaceValue.Name = "TranUnitFaceValue"
        Me.TranUnitFaceValue.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TranUnitFaceValue", "{0:#,##0.00;(#,##0.00);0.00}")})
        Me.TranUnitFaceValue.Visible = True
        Me.TranUnitFaceValue.VisibleIndex = 3
        '
        'txtValue
        '
        Me.txtValue.AutoHeight = False
        Me.txtValue.Mask.EditMask = "n2"
        Me.txtValue.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtValue.Name = "txtValue"
        '
        'TranCostSC
        '
        Me.TranCostSC.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TranCostSC.AppearanceCell.Options.UseBackColor = True
        Me.TranCostSC.Caption = "TranCostSC"
        Me.TranCostSC.ColumnEdit = Me.txtValue
        Me.TranCostSC.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.TranCostSC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TranCostSC.FieldName = "TranCostSC"
        Me.TranCostSC.Name = "TranCostSC"
        Me.TranCostSC.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TranCostSC", "{0:#,##0.00;(#,##0.00);0.00}")})
        Me.TranCostSC.Visible = True
        Me.TranCostSC.VisibleIndex = 4
        '
        'TranCostFC
        '
        Me.TranCostFC.Caption = "TranCostFC"
        Me.TranCostFC.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.TranCostFC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TranCostFC.FieldName = "TranCostFC"
        Me.TranCostFC.Name = "TranCostFC"
        Me.TranCostFC.OptionsColumn.AllowEdit = False
        Me.TranCostFC.Visible = True
        Me.TranCostFC.VisibleIndex = 5
        '
        'Gains
        '
        Me.Gains.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Gains.AppearanceCell.Options.UseBackColor = True
        Me.Gains.Caption = "Gains"
        Me.Gains.ColumnEdit = Me.txtValue
        Me.Gains.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.Gains.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Gains.FieldName = "Gains"
        Me.Gains.Name = "Gains"
        Me.Gains.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Gains", "{0:#,##0.00;(#,##0.00);0.00}")})
        Me.Gains.Visible = True
        Me.Gains.VisibleIndex = 6
        '
        'TaxFreeIncome
        '
        Me.TaxFreeIncome.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TaxFreeIncome.AppearanceCell.Options.UseBackColor = True
        Me.TaxFreeIncome.Caption = "Tax Fee Income"
        Me.TaxFreeIncome.ColumnEdit = Me.txtValue
        Me.TaxFreeIncome.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.TaxFreeIncome.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TaxFreeIncome.FieldName = "TaxFreeIncomeRatio"
        Me.TaxFreeIncome.Name = "TaxFreeIncome"
        Me.TaxFreeIncome.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TaxFreeIncomeRatio", "{0:#,##0.00;(#,##0.00);0.00}")})
        Me.TaxFreeIncome.Visible = True
        Me.TaxFreeIncome.VisibleIndex = 7
        '
        'ExchangeRate
        '
        Me.ExchangeRate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ExchangeRate.AppearanceCell.Options.UseBackColor = True
        Me.ExchangeRate.Caption = "ExchangeRate"
        Me.ExchangeRate.DisplayFormat.FormatString = "n4"
        Me.ExchangeRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ExchangeRate.FieldName = "ExchangeRate"
        Me.ExchangeRate.Name = "ExchangeRate"
        Me.ExchangeRate.Visible = True
        Me.ExchangeRate.VisibleIndex = 9
        '
        'Expenses
        '
        Me.Expenses.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Expenses.AppearanceCell.Options.UseBackColor = True
        Me.Expenses.Caption = "Expenses"
        Me.Expenses.ColumnEdit = Me.txtValue
        Me.Expenses.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.Expenses.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Expenses.FieldName = "Expenses"
        Me.Expenses.Name = "Expenses"
        Me.Expenses.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Expenses", "{0:#,##0.00;(#,##0.00);0.00}")})
        Me.Expenses.Visible = True
        Me.Expenses.VisibleIndex = 8
        '
        'AssetClass
        '
        Me.AssetClass.Caption = "AssetClass"
        Me.AssetClass.FieldName = "AssetClass"
        Me.AssetClass.Name = "AssetClass"
        Me.AssetClass.Visible = True
        Me.AssetClass.VisibleIndex = 10
        '
        'Currency
        '
        Me.Currency.Caption = "Currency"
        Me.Currency.FieldName = "Currency"
        Me.Currency.Name = "Currency"
        Me.Currency.Visible = True
        Me.Currency.VisibleIndex = 11
        '
        'StockCode
        '
        Me.StockCode.Caption = "StockCode"
        Me.StockCode.FieldName = "StockCode"
        Me.StockCode.Name = "StockCode"
        Me.StockCode.Visible = True
        Me.StockCode.VisibleIndex = 12
        '
        'Remark
        '
        Me.Remark.Caption = "Remark"
        Me.Remark.FieldName = "Remark"
        Me.Remark.Name = "Remark"
        Me.Remark.Visible = True
        Me.Remark.VisibleIndex = 13
        '
        'TradeDate
        '
        Me.TradeDate.Caption = "TradeDate"
        Me.TradeDate.DisplayFormat.FormatString = "d"
        Me.TradeDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.TradeDate.FieldName = "TradeDate"
        Me.TradeDate.Name = "TradeDate"
        Me.TradeDate.Visible = True
        Me.TradeDate.VisibleIndex = 14
        '
        'PayDate
        '
        Me.PayDate.Caption = "PayDate"
        Me.PayDate.DisplayFormat.FormatString = "d"
        Me.PayDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.PayDate.FieldName = "PayDate"
        Me.PayDate.Name = "PayDate"
        Me.PayDate.Visible = True
        Me.PayDate.VisibleIndex = 15
        '
        'Proceed
        '
        Me.Proceed.Caption = "Proceed"
        Me.Proceed.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.Proceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.Proceed.FieldName = "Proceed"
        Me.Proceed.Name = "Proceed"
        Me.Proceed.OptionsColumn.AllowEdit = False
        Me.Proceed.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Proceed", "{0:#,##0.00;(#,##0.00);0.00}")})
        Me.Proceed.Visible = True
        Me.Proceed.VisibleIndex = 16
        '
        'gccNewTotHolding
        '
        Me.gccNewTotHolding.Caption = "gccNewTotHolding"
        Me.gccNewTotHolding.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccNewTotHolding.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccNewTotHolding.FieldName = "NewTotalHolding"
        Me.gccNewTotHolding.Name = "gccNewTotHolding"
        Me.gccNewTotHolding.OptionsColumn.AllowEdit = False
        Me.gccNewTotHolding.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "NewTotalHolding", "{0:#,##0.00;(#,##0.00);0.00}")})
        Me.gccNewTotHolding.Visible = True
        Me.gccNewTotHolding.VisibleIndex = 17
        '
        'gccNewTotCost
        '
        Me.gccNewTotCost.Caption = "gccNewTotCost"
        Me.gccNewTotCost.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccNewTotCost.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccNewTotCost.FieldName = "NewTotalCost"
        Me.gccNewTotCost.Name = "gccNewTotCost"
        Me.gccNewTotCost.OptionsColumn.AllowEdit = False
        Me.gccNewTotCost.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "NewTotalCost", "{0:#,##0.00;(#,##0.00);0.00}")})
        Me.gccNewTotCost.Visible = True
        Me.gccNewTotCost.VisibleIndex = 18
        '
        'gvMasterID
        '
        Me.gvMasterID.Caption = "GridColumn1"
        Me.gvMasterID.FieldName = "qMasterID"
        Me.gvMasterID.Name = "gvMasterID"
        Me.gvMasterID.Width = 64
        '
        'qBankAccNo
        '
        Me.qBankAccNo.Caption = "Bank Acc No"
        Me.qBankAccNo.FieldName = "qBankAccNo"
        Me.qBankAccNo.Name = "qBankAccNo"
        Me.qBankAccNo.OptionsColumn.AllowEdit = False
        Me.qBankAccNo.Visible = True
        Me.qBankAccNo.VisibleIndex = 19
        Me.qBankAccNo.Width = 64
        '
        'UCRPMultiPurposeCorpExe
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.Controls.Add(Me.gcMPCorpEvt)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Name = "UCRPMultiPurposeCorpExe"
        Me.Size = New System.Drawing.Size(1160, 544)
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel1.ResumeLayout(False)
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.gcOutputDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcOutputDetails.ResumeLayout(False)
        Me.gcOutputDetails.PerformLayout()
        CType(Me.chkTransferCost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MemoEditRemarks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtAccDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OutputStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtSettleDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcCorpEvtDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcCorpEvtDetail.ResumeLayout(False)
        Me.gcCorpEvtDetail.PerformLayout()
        CType(Me.cboHoldBasis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtValueDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbStock.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcCalculationRatio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcCalculationRatio.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.TxtExpenses.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rgCalcBasis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGain.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTaxFree.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCostRatio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.cboRoundingDecPoint.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUnitDenominator.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboRoundingOpt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUnitNumerator.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.dvpMultiPurpCorpExe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcMPCorpEvt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvMPCorpEvt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtValue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
