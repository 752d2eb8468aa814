Partial Class UCRCRptPrinting
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TCPlacement = New System.Windows.Forms.TabControl()
        Me.TPNOCF = New System.Windows.Forms.TabPage()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.GcCashFlow = New DevExpress.XtraGrid.GridControl()
        Me.GvCashFlow = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvCFFundName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvCFAdditionalCash = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvCFCapitalInOut = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvCFActualBankBalance = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvCFGLBankBalance = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvCFEffectiveBankBalance = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvCFTodayInflow = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvCFTodayOutflow = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvCFCashAvailable = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvCFTotalPlacement = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvCFClosingBankBalance = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvCFNomineeTrustee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.txtPrintPageFlag = New DevExpress.XtraEditors.TextEdit()
        Me.chkAutoPrintByPrintPageFlag = New DevExpress.XtraEditors.CheckEdit()
        Me.lblPrintPageFlag = New DevExpress.XtraEditors.LabelControl()
        Me.lblNOCF = New System.Windows.Forms.Label()
        Me.btnPrintNOCF = New DevExpress.XtraEditors.SimpleButton()
        Me.btnLoadNOCF = New DevExpress.XtraEditors.SimpleButton()
        Me.TPNOPlacement = New System.Windows.Forms.TabPage()
        Me.GCPlacement = New DevExpress.XtraGrid.GridControl()
        Me.GvPlacement = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvPDFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvPDFundName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvPDMaturityPrinciple = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvPDMaturityProfitDue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvPDPI = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvPDWithdrawalInjection = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvPDPlacementAdjustment = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvPDPlacement = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvPDRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvPDTenor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvPDPlacementType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvPDFinancialInstitution = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvPDCounterPartyName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvPDTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvPDMaturityDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvPDInterestDue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvPDAccountNumber = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcSettleGroup = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvTrustee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvDealerKeyInBy = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.txtPrintPageFlagPlacement = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.cmbFI = New FendarenControls.FendarenLookUpEdit()
        Me.rbBroker = New System.Windows.Forms.RadioButton()
        Me.lblFI = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.chkAutoPrintByPagePlacement = New DevExpress.XtraEditors.CheckEdit()
        Me.rbTrustee = New System.Windows.Forms.RadioButton()
        Me.cmbTrustee = New FendarenControls.FendarenLookUpEdit()
        Me.lblTrustee = New DevExpress.XtraEditors.LabelControl()
        Me.btnPrintPlacementAll = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrintPlacement = New DevExpress.XtraEditors.SimpleButton()
        Me.btnLoadPlacement = New DevExpress.XtraEditors.SimpleButton()
        Me.TPHolding = New System.Windows.Forms.TabPage()
        Me.GCHolding = New DevExpress.XtraGrid.GridControl()
        Me.GvHolding = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvHdFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvHdFundName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvHdPlacement = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvHdInterest = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvHdRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvHdTenor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvHdMoneyMarketType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvHdFinancialInstitution = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvHdTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvHdMaturityDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvHdTrustee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvHdUTFlag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn26 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn27 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn28 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.dtMaturityDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblMaturityDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtHistoryDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblHoldingDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblFund = New DevExpress.XtraEditors.LabelControl()
        Me.cmbFundHolding = New FendarenControls.FendarenLookUpEdit()
        Me.btnPrintHolding = New DevExpress.XtraEditors.SimpleButton()
        Me.btnLoadHolding = New DevExpress.XtraEditors.SimpleButton()
        Me.TPReports = New System.Windows.Forms.TabPage()
        Me.PrintableComponentLink1 = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.PrintingSystem1 = New DevExpress.XtraPrinting.PrintingSystem(Me.components)
        Me.PrintableComponentLink2 = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.Panel1.SuspendLayout()
        Me.TCPlacement.SuspendLayout()
        Me.TPNOCF.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.GcCashFlow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GvCashFlow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.txtPrintPageFlag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAutoPrintByPrintPageFlag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TPNOPlacement.SuspendLayout()
        CType(Me.GCPlacement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GvPlacement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.txtPrintPageFlagPlacement.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.cmbFI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.chkAutoPrintByPagePlacement.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTrustee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TPHolding.SuspendLayout()
        CType(Me.GCHolding, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GvHolding, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.dtMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtMaturityDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtHistoryDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtHistoryDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundHolding.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TCPlacement)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1162, 517)
        Me.Panel1.TabIndex = 0
        '
        'TCPlacement
        '
        Me.TCPlacement.Controls.Add(Me.TPNOCF)
        Me.TCPlacement.Controls.Add(Me.TPNOPlacement)
        Me.TCPlacement.Controls.Add(Me.TPHolding)
        Me.TCPlacement.Controls.Add(Me.TPReports)
        Me.TCPlacement.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TCPlacement.Location = New System.Drawing.Point(0, 0)
        Me.TCPlacement.Name = "TCPlacement"
        Me.TCPlacement.SelectedIndex = 0
        Me.TCPlacement.Size = New System.Drawing.Size(1162, 517)
        Me.TCPlacement.TabIndex = 0
        '
        'TPNOCF
        '
        Me.TPNOCF.Controls.Add(Me.Panel3)
        Me.TPNOCF.Controls.Add(Me.Panel2)
        Me.TPNOCF.Location = New System.Drawing.Point(4, 22)
        Me.TPNOCF.Name = "TPNOCF"
        Me.TPNOCF.Padding = New System.Windows.Forms.Padding(3)
        Me.TPNOCF.Size = New System.Drawing.Size(1154, 491)
        Me.TPNOCF.TabIndex = 0
        Me.TPNOCF.Text = "TPNOCF"
        Me.TPNOCF.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.GcCashFlow)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(3, 86)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1148, 402)
        Me.Panel3.TabIndex = 1
        '
        'GcCashFlow
        '
        Me.GcCashFlow.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GcCashFlow.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(2)
        Me.GcCashFlow.Location = New System.Drawing.Point(0, 0)
        Me.GcCashFlow.MainView = Me.GvCashFlow
        Me.GcCashFlow.Margin = New System.Windows.Forms.Padding(2)
        Me.GcCashFlow.Name = "GcCashFlow"
        Me.GcCashFlow.Size = New System.Drawing.Size(1148, 402)
        Me.GcCashFlow.TabIndex = 22
        Me.GcCashFlow.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GvCashFlow, Me.GridView2})
        '
        'GvCashFlow
        '
        Me.GvCashFlow.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GvCashFlow.Appearance.FooterPanel.Options.UseFont = True
        Me.GvCashFlow.Appearance.GroupFooter.Options.UseTextOptions = True
        Me.GvCashFlow.Appearance.GroupFooter.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvCashFlow.Appearance.GroupFooter.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvCashFlow.Appearance.GroupFooter.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GvCashFlow.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GvCashFlow.Appearance.HeaderPanel.Options.UseFont = True
        Me.GvCashFlow.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GvCashFlow.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvCashFlow.AppearancePrint.EvenRow.BackColor = System.Drawing.Color.White
        Me.GvCashFlow.AppearancePrint.EvenRow.BackColor2 = System.Drawing.Color.White
        Me.GvCashFlow.AppearancePrint.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GvCashFlow.AppearancePrint.GroupFooter.Options.UseForeColor = True
        Me.GvCashFlow.AppearancePrint.GroupFooter.Options.UseTextOptions = True
        Me.GvCashFlow.AppearancePrint.GroupFooter.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvCashFlow.AppearancePrint.GroupFooter.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvCashFlow.AppearancePrint.GroupFooter.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GvCashFlow.AppearancePrint.HeaderPanel.Options.UseTextOptions = True
        Me.GvCashFlow.AppearancePrint.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvCashFlow.AppearancePrint.OddRow.BackColor = System.Drawing.Color.White
        Me.GvCashFlow.AppearancePrint.Preview.BackColor = System.Drawing.Color.White
        Me.GvCashFlow.AppearancePrint.Row.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvCashFlow.AppearancePrint.Row.ForeColor = System.Drawing.Color.Black
        Me.GvCashFlow.AppearancePrint.Row.Options.UseFont = True
        Me.GvCashFlow.AppearancePrint.Row.Options.UseForeColor = True
        Me.GvCashFlow.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvCFFundName, Me.GvCFAdditionalCash, Me.GvCFCapitalInOut, Me.GvCFActualBankBalance, Me.GvCFGLBankBalance, Me.GvCFEffectiveBankBalance, Me.GvCFTodayInflow, Me.GvCFTodayOutflow, Me.GvCFCashAvailable, Me.GvCFTotalPlacement, Me.GvCFClosingBankBalance, Me.GvCFNomineeTrustee})
        Me.GvCashFlow.GridControl = Me.GcCashFlow
        Me.GvCashFlow.GroupCount = 1
        Me.GvCashFlow.GroupFormat = "{0}:{1}{2}"
        Me.GvCashFlow.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "EffectiveBankBalance", Me.GvCFEffectiveBankBalance, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Inflow", Me.GvCFTodayInflow, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Outflow", Me.GvCFTodayOutflow, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CashAvailable", Me.GvCFCashAvailable, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TotalPlacement", Me.GvCFTotalPlacement, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ClosingBankBalance", Me.GvCFClosingBankBalance, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "AdditionalCash", Me.GvCFAdditionalCash, "{0:n2}")})
        Me.GvCashFlow.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GvCashFlow.Name = "GvCashFlow"
        Me.GvCashFlow.OptionsBehavior.AutoExpandAllGroups = True
        Me.GvCashFlow.OptionsDetail.SmartDetailExpandButtonMode = DevExpress.XtraGrid.Views.Grid.DetailExpandButtonMode.CheckDefaultDetail
        Me.GvCashFlow.OptionsDetail.SmartDetailHeight = True
        Me.GvCashFlow.OptionsPrint.PrintDetails = True
        Me.GvCashFlow.OptionsPrint.PrintFooter = False
        Me.GvCashFlow.OptionsPrint.PrintPreview = True
        Me.GvCashFlow.OptionsPrint.PrintVertLines = False
        Me.GvCashFlow.OptionsView.BestFitMaxRowCount = 1
        Me.GvCashFlow.OptionsView.ColumnAutoWidth = False
        Me.GvCashFlow.OptionsView.GroupDrawMode = DevExpress.XtraGrid.Views.Grid.GroupDrawMode.Standard
        Me.GvCashFlow.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded
        Me.GvCashFlow.OptionsView.ShowGroupedColumns = True
        Me.GvCashFlow.OptionsView.ShowGroupPanel = False
        Me.GvCashFlow.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GvCFNomineeTrustee, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.GvCashFlow.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        '
        'GvCFFundName
        '
        Me.GvCFFundName.AppearanceCell.Options.UseTextOptions = True
        Me.GvCFFundName.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvCFFundName.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvCFFundName.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvCFFundName.AppearanceHeader.Options.UseTextOptions = True
        Me.GvCFFundName.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvCFFundName.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvCFFundName.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvCFFundName.Caption = "GvCFFundName"
        Me.GvCFFundName.FieldName = "qFundCode"
        Me.GvCFFundName.MinWidth = 120
        Me.GvCFFundName.Name = "GvCFFundName"
        Me.GvCFFundName.Visible = True
        Me.GvCFFundName.VisibleIndex = 0
        Me.GvCFFundName.Width = 120
        '
        'GvCFAdditionalCash
        '
        Me.GvCFAdditionalCash.AppearanceCell.Options.UseTextOptions = True
        Me.GvCFAdditionalCash.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvCFAdditionalCash.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvCFAdditionalCash.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GvCFAdditionalCash.AppearanceHeader.Options.UseTextOptions = True
        Me.GvCFAdditionalCash.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvCFAdditionalCash.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvCFAdditionalCash.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvCFAdditionalCash.Caption = "GvCFAdditionalCash"
        Me.GvCFAdditionalCash.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvCFAdditionalCash.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvCFAdditionalCash.FieldName = "AdditionalCash"
        Me.GvCFAdditionalCash.MinWidth = 120
        Me.GvCFAdditionalCash.Name = "GvCFAdditionalCash"
        Me.GvCFAdditionalCash.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.GvCFAdditionalCash.Visible = True
        Me.GvCFAdditionalCash.VisibleIndex = 1
        Me.GvCFAdditionalCash.Width = 120
        '
        'GvCFCapitalInOut
        '
        Me.GvCFCapitalInOut.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.GvCFCapitalInOut.AppearanceCell.Options.UseBackColor = True
        Me.GvCFCapitalInOut.AppearanceCell.Options.UseTextOptions = True
        Me.GvCFCapitalInOut.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvCFCapitalInOut.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvCFCapitalInOut.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvCFCapitalInOut.AppearanceHeader.Options.UseTextOptions = True
        Me.GvCFCapitalInOut.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvCFCapitalInOut.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvCFCapitalInOut.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvCFCapitalInOut.Caption = "GvCFCapitalInOut"
        Me.GvCFCapitalInOut.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvCFCapitalInOut.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvCFCapitalInOut.FieldName = "CapitalInOut"
        Me.GvCFCapitalInOut.MinWidth = 75
        Me.GvCFCapitalInOut.Name = "GvCFCapitalInOut"
        Me.GvCFCapitalInOut.OptionsColumn.AllowEdit = False
        Me.GvCFCapitalInOut.Visible = True
        Me.GvCFCapitalInOut.VisibleIndex = 2
        Me.GvCFCapitalInOut.Width = 120
        '
        'GvCFActualBankBalance
        '
        Me.GvCFActualBankBalance.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.GvCFActualBankBalance.AppearanceCell.Options.UseBackColor = True
        Me.GvCFActualBankBalance.AppearanceCell.Options.UseTextOptions = True
        Me.GvCFActualBankBalance.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvCFActualBankBalance.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvCFActualBankBalance.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvCFActualBankBalance.AppearanceHeader.Options.UseTextOptions = True
        Me.GvCFActualBankBalance.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvCFActualBankBalance.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvCFActualBankBalance.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvCFActualBankBalance.Caption = "GvCFActualBankBalance"
        Me.GvCFActualBankBalance.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvCFActualBankBalance.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvCFActualBankBalance.FieldName = "ActualBankBalance"
        Me.GvCFActualBankBalance.MinWidth = 80
        Me.GvCFActualBankBalance.Name = "GvCFActualBankBalance"
        Me.GvCFActualBankBalance.OptionsColumn.AllowEdit = False
        Me.GvCFActualBankBalance.Visible = True
        Me.GvCFActualBankBalance.VisibleIndex = 3
        Me.GvCFActualBankBalance.Width = 119
        '
        'GvCFGLBankBalance
        '
        Me.GvCFGLBankBalance.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.GvCFGLBankBalance.AppearanceCell.Options.UseBackColor = True
        Me.GvCFGLBankBalance.AppearanceCell.Options.UseTextOptions = True
        Me.GvCFGLBankBalance.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvCFGLBankBalance.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvCFGLBankBalance.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvCFGLBankBalance.AppearanceHeader.Options.UseTextOptions = True
        Me.GvCFGLBankBalance.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvCFGLBankBalance.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvCFGLBankBalance.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvCFGLBankBalance.Caption = "GvCFGLBankBalance"
        Me.GvCFGLBankBalance.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvCFGLBankBalance.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvCFGLBankBalance.FieldName = "GLBankBalance"
        Me.GvCFGLBankBalance.MinWidth = 75
        Me.GvCFGLBankBalance.Name = "GvCFGLBankBalance"
        Me.GvCFGLBankBalance.OptionsColumn.AllowEdit = False
        Me.GvCFGLBankBalance.Visible = True
        Me.GvCFGLBankBalance.VisibleIndex = 4
        Me.GvCFGLBankBalance.Width = 93
        '
        'GvCFEffectiveBankBalance
        '
        Me.GvCFEffectiveBankBalance.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.GvCFEffectiveBankBalance.AppearanceCell.Options.UseBackColor = True
        Me.GvCFEffectiveBankBalance.AppearanceCell.Options.UseTextOptions = True
        Me.GvCFEffectiveBankBalance.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvCFEffectiveBankBalance.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvCFEffectiveBankBalance.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvCFEffectiveBankBalance.AppearanceHeader.Options.UseTextOptions = True
        Me.GvCFEffectiveBankBalance.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvCFEffectiveBankBalance.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvCFEffectiveBankBalance.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvCFEffectiveBankBalance.Caption = "GvCFEffectiveBankBalance"
        Me.GvCFEffectiveBankBalance.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvCFEffectiveBankBalance.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvCFEffectiveBankBalance.FieldName = "EffectiveBankBalance"
        Me.GvCFEffectiveBankBalance.MinWidth = 75
        Me.GvCFEffectiveBankBalance.Name = "GvCFEffectiveBankBalance"
        Me.GvCFEffectiveBankBalance.OptionsColumn.AllowEdit = False
        Me.GvCFEffectiveBankBalance.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "EffectiveBankBalance", "Custom ""#,##0.00;(#,##0.00);-""""")})
        Me.GvCFEffectiveBankBalance.Visible = True
        Me.GvCFEffectiveBankBalance.VisibleIndex = 5
        Me.GvCFEffectiveBankBalance.Width = 134
        '
        'GvCFTodayInflow
        '
        Me.GvCFTodayInflow.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.GvCFTodayInflow.AppearanceCell.Options.UseBackColor = True
        Me.GvCFTodayInflow.AppearanceCell.Options.UseTextOptions = True
        Me.GvCFTodayInflow.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvCFTodayInflow.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvCFTodayInflow.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvCFTodayInflow.AppearanceHeader.Options.UseTextOptions = True
        Me.GvCFTodayInflow.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvCFTodayInflow.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvCFTodayInflow.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvCFTodayInflow.Caption = "GvCFTodayInflow"
        Me.GvCFTodayInflow.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvCFTodayInflow.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvCFTodayInflow.FieldName = "Inflow"
        Me.GvCFTodayInflow.MinWidth = 120
        Me.GvCFTodayInflow.Name = "GvCFTodayInflow"
        Me.GvCFTodayInflow.OptionsColumn.AllowEdit = False
        Me.GvCFTodayInflow.Visible = True
        Me.GvCFTodayInflow.VisibleIndex = 6
        Me.GvCFTodayInflow.Width = 120
        '
        'GvCFTodayOutflow
        '
        Me.GvCFTodayOutflow.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.GvCFTodayOutflow.AppearanceCell.Options.UseBackColor = True
        Me.GvCFTodayOutflow.AppearanceCell.Options.UseTextOptions = True
        Me.GvCFTodayOutflow.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvCFTodayOutflow.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvCFTodayOutflow.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvCFTodayOutflow.AppearanceHeader.Options.UseTextOptions = True
        Me.GvCFTodayOutflow.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvCFTodayOutflow.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvCFTodayOutflow.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvCFTodayOutflow.Caption = "GvCFTodayOutflow"
        Me.GvCFTodayOutflow.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvCFTodayOutflow.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvCFTodayOutflow.FieldName = "Outflow"
        Me.GvCFTodayOutflow.MinWidth = 120
        Me.GvCFTodayOutflow.Name = "GvCFTodayOutflow"
        Me.GvCFTodayOutflow.OptionsColumn.AllowEdit = False
        Me.GvCFTodayOutflow.Visible = True
        Me.GvCFTodayOutflow.VisibleIndex = 7
        Me.GvCFTodayOutflow.Width = 120
        '
        'GvCFCashAvailable
        '
        Me.GvCFCashAvailable.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.GvCFCashAvailable.AppearanceCell.Options.UseBackColor = True
        Me.GvCFCashAvailable.AppearanceCell.Options.UseTextOptions = True
        Me.GvCFCashAvailable.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvCFCashAvailable.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvCFCashAvailable.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvCFCashAvailable.AppearanceHeader.Options.UseTextOptions = True
        Me.GvCFCashAvailable.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvCFCashAvailable.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvCFCashAvailable.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvCFCashAvailable.Caption = "GvCFCashAvailable"
        Me.GvCFCashAvailable.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvCFCashAvailable.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvCFCashAvailable.FieldName = "CashAvailable"
        Me.GvCFCashAvailable.MinWidth = 120
        Me.GvCFCashAvailable.Name = "GvCFCashAvailable"
        Me.GvCFCashAvailable.OptionsColumn.AllowEdit = False
        Me.GvCFCashAvailable.Visible = True
        Me.GvCFCashAvailable.VisibleIndex = 8
        Me.GvCFCashAvailable.Width = 120
        '
        'GvCFTotalPlacement
        '
        Me.GvCFTotalPlacement.AppearanceCell.Options.UseTextOptions = True
        Me.GvCFTotalPlacement.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvCFTotalPlacement.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvCFTotalPlacement.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvCFTotalPlacement.AppearanceHeader.Options.UseTextOptions = True
        Me.GvCFTotalPlacement.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvCFTotalPlacement.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvCFTotalPlacement.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvCFTotalPlacement.Caption = "GvCFTotalPlacement"
        Me.GvCFTotalPlacement.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvCFTotalPlacement.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvCFTotalPlacement.FieldName = "TotalPlacement"
        Me.GvCFTotalPlacement.MinWidth = 120
        Me.GvCFTotalPlacement.Name = "GvCFTotalPlacement"
        Me.GvCFTotalPlacement.Visible = True
        Me.GvCFTotalPlacement.VisibleIndex = 9
        Me.GvCFTotalPlacement.Width = 120
        '
        'GvCFClosingBankBalance
        '
        Me.GvCFClosingBankBalance.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.GvCFClosingBankBalance.AppearanceCell.Options.UseBackColor = True
        Me.GvCFClosingBankBalance.AppearanceCell.Options.UseTextOptions = True
        Me.GvCFClosingBankBalance.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvCFClosingBankBalance.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvCFClosingBankBalance.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvCFClosingBankBalance.AppearanceHeader.Options.UseTextOptions = True
        Me.GvCFClosingBankBalance.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvCFClosingBankBalance.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvCFClosingBankBalance.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvCFClosingBankBalance.Caption = "GvCFClosingBankBalance"
        Me.GvCFClosingBankBalance.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvCFClosingBankBalance.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvCFClosingBankBalance.FieldName = "ClosingBankBalance"
        Me.GvCFClosingBankBalance.MinWidth = 120
        Me.GvCFClosingBankBalance.Name = "GvCFClosingBankBalance"
        Me.GvCFClosingBankBalance.OptionsColumn.AllowEdit = False
        Me.GvCFClosingBankBalance.Visible = True
        Me.GvCFClosingBankBalance.VisibleIndex = 10
        Me.GvCFClosingBankBalance.Width = 120
        '
        'GvCFNomineeTrustee
        '
        Me.GvCFNomineeTrustee.AppearanceCell.Options.UseTextOptions = True
        Me.GvCFNomineeTrustee.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvCFNomineeTrustee.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvCFNomineeTrustee.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvCFNomineeTrustee.Caption = "GvCFNomineeTrustee"
        Me.GvCFNomineeTrustee.FieldName = "qCPCode"
        Me.GvCFNomineeTrustee.Name = "GvCFNomineeTrustee"
        '
        'GridView2
        '
        Me.GridView2.Appearance.Row.BackColor = System.Drawing.Color.PeachPuff
        Me.GridView2.Appearance.Row.Options.UseBackColor = True
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn17, Me.GridColumn18, Me.GridColumn20})
        Me.GridView2.GridControl = Me.GcCashFlow
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "Fund"
        Me.GridColumn17.FieldName = "qFundCode"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 0
        '
        'GridColumn18
        '
        Me.GridColumn18.Caption = "TB Date"
        Me.GridColumn18.FieldName = "TBDate"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 1
        '
        'GridColumn20
        '
        Me.GridColumn20.Caption = "Total Cash Available"
        Me.GridColumn20.FieldName = "TotalCashAvailable"
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.Visible = True
        Me.GridColumn20.VisibleIndex = 2
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel5)
        Me.Panel2.Controls.Add(Me.lblNOCF)
        Me.Panel2.Controls.Add(Me.btnPrintNOCF)
        Me.Panel2.Controls.Add(Me.btnLoadNOCF)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1148, 83)
        Me.Panel2.TabIndex = 0
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.txtPrintPageFlag)
        Me.Panel5.Controls.Add(Me.chkAutoPrintByPrintPageFlag)
        Me.Panel5.Controls.Add(Me.lblPrintPageFlag)
        Me.Panel5.Location = New System.Drawing.Point(9, 5)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(320, 63)
        Me.Panel5.TabIndex = 87
        '
        'txtPrintPageFlag
        '
        Me.txtPrintPageFlag.EditValue = "0"
        Me.txtPrintPageFlag.Location = New System.Drawing.Point(141, 33)
        Me.txtPrintPageFlag.Name = "txtPrintPageFlag"
        Me.txtPrintPageFlag.Properties.Mask.EditMask = "n0"
        Me.txtPrintPageFlag.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtPrintPageFlag.Size = New System.Drawing.Size(169, 20)
        Me.txtPrintPageFlag.TabIndex = 88
        '
        'chkAutoPrintByPrintPageFlag
        '
        Me.chkAutoPrintByPrintPageFlag.EditValue = True
        Me.chkAutoPrintByPrintPageFlag.Location = New System.Drawing.Point(3, 3)
        Me.chkAutoPrintByPrintPageFlag.Name = "chkAutoPrintByPrintPageFlag"
        Me.chkAutoPrintByPrintPageFlag.Properties.Caption = "chkAutoPrintByPrintPageFlag"
        Me.chkAutoPrintByPrintPageFlag.Size = New System.Drawing.Size(188, 19)
        Me.chkAutoPrintByPrintPageFlag.TabIndex = 90
        '
        'lblPrintPageFlag
        '
        Me.lblPrintPageFlag.Location = New System.Drawing.Point(14, 31)
        Me.lblPrintPageFlag.Name = "lblPrintPageFlag"
        Me.lblPrintPageFlag.Size = New System.Drawing.Size(76, 13)
        Me.lblPrintPageFlag.TabIndex = 87
        Me.lblPrintPageFlag.Text = "lblPrintPageFlag"
        '
        'lblNOCF
        '
        Me.lblNOCF.AutoSize = True
        Me.lblNOCF.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblNOCF.Location = New System.Drawing.Point(1103, 0)
        Me.lblNOCF.Name = "lblNOCF"
        Me.lblNOCF.Size = New System.Drawing.Size(45, 13)
        Me.lblNOCF.TabIndex = 75
        Me.lblNOCF.Text = "lblNOCF"
        '
        'btnPrintNOCF
        '
        Me.btnPrintNOCF.Image = My.Resources.Resources.Print
        Me.btnPrintNOCF.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnPrintNOCF.Location = New System.Drawing.Point(431, 12)
        Me.btnPrintNOCF.Name = "btnPrintNOCF"
        Me.btnPrintNOCF.Size = New System.Drawing.Size(90, 56)
        Me.btnPrintNOCF.TabIndex = 74
        Me.btnPrintNOCF.Text = "btnPrintNOCF"
        '
        'btnLoadNOCF
        '
        Me.btnLoadNOCF.Image = My.Resources.Resources.Search
        Me.btnLoadNOCF.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnLoadNOCF.Location = New System.Drawing.Point(335, 12)
        Me.btnLoadNOCF.Name = "btnLoadNOCF"
        Me.btnLoadNOCF.Size = New System.Drawing.Size(90, 56)
        Me.btnLoadNOCF.TabIndex = 73
        Me.btnLoadNOCF.Text = "btnLoadNOCF"
        '
        'TPNOPlacement
        '
        Me.TPNOPlacement.Controls.Add(Me.GCPlacement)
        Me.TPNOPlacement.Controls.Add(Me.Panel4)
        Me.TPNOPlacement.Location = New System.Drawing.Point(4, 22)
        Me.TPNOPlacement.Name = "TPNOPlacement"
        Me.TPNOPlacement.Size = New System.Drawing.Size(1154, 491)
        Me.TPNOPlacement.TabIndex = 2
        Me.TPNOPlacement.Text = "TPNOPlacement"
        Me.TPNOPlacement.UseVisualStyleBackColor = True
        '
        'GCPlacement
        '
        Me.GCPlacement.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GCPlacement.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(2)
        Me.GCPlacement.Location = New System.Drawing.Point(0, 134)
        Me.GCPlacement.MainView = Me.GvPlacement
        Me.GCPlacement.Margin = New System.Windows.Forms.Padding(2)
        Me.GCPlacement.Name = "GCPlacement"
        Me.GCPlacement.Size = New System.Drawing.Size(1154, 357)
        Me.GCPlacement.TabIndex = 22
        Me.GCPlacement.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GvPlacement, Me.GridView3})
        '
        'GvPlacement
        '
        Me.GvPlacement.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 7.5!)
        Me.GvPlacement.Appearance.FooterPanel.Options.UseFont = True
        Me.GvPlacement.Appearance.FooterPanel.Options.UseTextOptions = True
        Me.GvPlacement.Appearance.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvPlacement.Appearance.FooterPanel.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvPlacement.Appearance.GroupFooter.Options.UseTextOptions = True
        Me.GvPlacement.Appearance.GroupFooter.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvPlacement.Appearance.GroupFooter.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvPlacement.Appearance.GroupFooter.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvPlacement.Appearance.GroupPanel.BackColor = System.Drawing.Color.White
        Me.GvPlacement.Appearance.GroupPanel.BackColor2 = System.Drawing.Color.White
        Me.GvPlacement.Appearance.GroupPanel.BorderColor = System.Drawing.Color.White
        Me.GvPlacement.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GvPlacement.Appearance.GroupPanel.Options.UseBorderColor = True
        Me.GvPlacement.Appearance.GroupRow.Options.UseTextOptions = True
        Me.GvPlacement.Appearance.GroupRow.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvPlacement.Appearance.GroupRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvPlacement.Appearance.GroupRow.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvPlacement.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GvPlacement.Appearance.HeaderPanel.Options.UseFont = True
        Me.GvPlacement.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GvPlacement.Appearance.HeaderPanel.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvPlacement.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvPlacement.Appearance.Row.Options.UseTextOptions = True
        Me.GvPlacement.Appearance.Row.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvPlacement.Appearance.Row.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvPlacement.Appearance.Row.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvPlacement.AppearancePrint.EvenRow.BackColor = System.Drawing.Color.White
        Me.GvPlacement.AppearancePrint.EvenRow.BackColor2 = System.Drawing.Color.White
        Me.GvPlacement.AppearancePrint.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GvPlacement.AppearancePrint.GroupFooter.Options.UseForeColor = True
        Me.GvPlacement.AppearancePrint.GroupFooter.Options.UseTextOptions = True
        Me.GvPlacement.AppearancePrint.HeaderPanel.Options.UseTextOptions = True
        Me.GvPlacement.AppearancePrint.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvPlacement.AppearancePrint.OddRow.BackColor = System.Drawing.Color.White
        Me.GvPlacement.AppearancePrint.Preview.BackColor = System.Drawing.Color.White
        Me.GvPlacement.AppearancePrint.Preview.Options.UseTextOptions = True
        Me.GvPlacement.AppearancePrint.Preview.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvPlacement.AppearancePrint.Row.Options.UseTextOptions = True
        Me.GvPlacement.AppearancePrint.Row.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvPlacement.ColumnPanelRowHeight = 50
        Me.GvPlacement.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvPDFundCode, Me.GvPDFundName, Me.GvPDMaturityPrinciple, Me.GvPDMaturityProfitDue, Me.GvPDPI, Me.GvPDWithdrawalInjection, Me.GvPDPlacementAdjustment, Me.GvPDPlacement, Me.GvPDRate, Me.GvPDTenor, Me.GvPDPlacementType, Me.GvPDFinancialInstitution, Me.GvPDCounterPartyName, Me.GvPDTradeDate, Me.GvPDMaturityDate, Me.GvPDInterestDue, Me.GvPDAccountNumber, Me.GcSettleGroup, Me.GvTrustee, Me.GvDealerKeyInBy})
        Me.GvPlacement.DetailHeight = 450
        Me.GvPlacement.DetailTabHeaderLocation = DevExpress.XtraTab.TabHeaderLocation.Top
        Me.GvPlacement.DetailVerticalIndent = 1
        Me.GvPlacement.GridControl = Me.GCPlacement
        Me.GvPlacement.GroupCount = 1
        Me.GvPlacement.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MaturityPrinciple", Me.GvPDMaturityPrinciple, "{0:n2}", "<Null>"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "InterestRM", Me.GvPDMaturityProfitDue, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CalWithInj", Me.GvPDWithdrawalInjection, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CalPI", Me.GvPDPI, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "FaceValue", Me.GvPDPlacement, "{0:n2}")})
        Me.GvPlacement.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GvPlacement.Name = "GvPlacement"
        Me.GvPlacement.OptionsBehavior.AutoExpandAllGroups = True
        Me.GvPlacement.OptionsDetail.SmartDetailExpandButtonMode = DevExpress.XtraGrid.Views.Grid.DetailExpandButtonMode.CheckDefaultDetail
        Me.GvPlacement.OptionsMenu.EnableColumnMenu = False
        Me.GvPlacement.OptionsMenu.EnableGroupPanelMenu = False
        Me.GvPlacement.OptionsPrint.ExpandAllDetails = True
        Me.GvPlacement.OptionsPrint.PrintFooter = False
        Me.GvPlacement.OptionsPrint.PrintPreview = True
        Me.GvPlacement.OptionsPrint.PrintVertLines = False
        Me.GvPlacement.OptionsView.BestFitMaxRowCount = 1
        Me.GvPlacement.OptionsView.ColumnAutoWidth = False
        Me.GvPlacement.OptionsView.GroupDrawMode = DevExpress.XtraGrid.Views.Grid.GroupDrawMode.Standard
        Me.GvPlacement.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded
        Me.GvPlacement.OptionsView.ShowGroupPanel = False
        Me.GvPlacement.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GcSettleGroup, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.GvPlacement.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        '
        'GvPDFundCode
        '
        Me.GvPDFundCode.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.GvPDFundCode.AppearanceCell.Options.UseFont = True
        Me.GvPDFundCode.AppearanceCell.Options.UseTextOptions = True
        Me.GvPDFundCode.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvPDFundCode.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvPDFundCode.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvPDFundCode.AppearanceHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GvPDFundCode.AppearanceHeader.Options.UseFont = True
        Me.GvPDFundCode.AppearanceHeader.Options.UseTextOptions = True
        Me.GvPDFundCode.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvPDFundCode.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvPDFundCode.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvPDFundCode.Caption = "GvPDFundCode"
        Me.GvPDFundCode.FieldName = "qFundCode"
        Me.GvPDFundCode.MinWidth = 75
        Me.GvPDFundCode.Name = "GvPDFundCode"
        Me.GvPDFundCode.ToolTip = "Fund Name"
        Me.GvPDFundCode.Visible = True
        Me.GvPDFundCode.VisibleIndex = 0
        '
        'GvPDFundName
        '
        Me.GvPDFundName.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.GvPDFundName.AppearanceCell.Options.UseFont = True
        Me.GvPDFundName.AppearanceCell.Options.UseTextOptions = True
        Me.GvPDFundName.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvPDFundName.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvPDFundName.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvPDFundName.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.GvPDFundName.AppearanceHeader.Options.UseFont = True
        Me.GvPDFundName.AppearanceHeader.Options.UseTextOptions = True
        Me.GvPDFundName.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvPDFundName.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvPDFundName.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvPDFundName.Caption = "GvPDFundName"
        Me.GvPDFundName.FieldName = "FundName"
        Me.GvPDFundName.MinWidth = 180
        Me.GvPDFundName.Name = "GvPDFundName"
        Me.GvPDFundName.Visible = True
        Me.GvPDFundName.VisibleIndex = 1
        Me.GvPDFundName.Width = 180
        '
        'GvPDMaturityPrinciple
        '
        Me.GvPDMaturityPrinciple.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.GvPDMaturityPrinciple.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.GvPDMaturityPrinciple.AppearanceCell.Options.UseBackColor = True
        Me.GvPDMaturityPrinciple.AppearanceCell.Options.UseFont = True
        Me.GvPDMaturityPrinciple.AppearanceCell.Options.UseTextOptions = True
        Me.GvPDMaturityPrinciple.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvPDMaturityPrinciple.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvPDMaturityPrinciple.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvPDMaturityPrinciple.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.GvPDMaturityPrinciple.AppearanceHeader.Options.UseFont = True
        Me.GvPDMaturityPrinciple.AppearanceHeader.Options.UseTextOptions = True
        Me.GvPDMaturityPrinciple.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvPDMaturityPrinciple.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvPDMaturityPrinciple.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvPDMaturityPrinciple.Caption = "GvPDMaturityPrinciple"
        Me.GvPDMaturityPrinciple.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvPDMaturityPrinciple.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvPDMaturityPrinciple.FieldName = "MaturityPrinciple"
        Me.GvPDMaturityPrinciple.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvPDMaturityPrinciple.MinWidth = 100
        Me.GvPDMaturityPrinciple.Name = "GvPDMaturityPrinciple"
        Me.GvPDMaturityPrinciple.OptionsColumn.AllowEdit = False
        Me.GvPDMaturityPrinciple.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MaturityPrinciple", "Custom ""#,##0.00;(#,##0.00);-""")})
        Me.GvPDMaturityPrinciple.ToolTip = "Last Maturity Principle"
        Me.GvPDMaturityPrinciple.Visible = True
        Me.GvPDMaturityPrinciple.VisibleIndex = 2
        Me.GvPDMaturityPrinciple.Width = 100
        '
        'GvPDMaturityProfitDue
        '
        Me.GvPDMaturityProfitDue.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.GvPDMaturityProfitDue.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.GvPDMaturityProfitDue.AppearanceCell.Options.UseBackColor = True
        Me.GvPDMaturityProfitDue.AppearanceCell.Options.UseFont = True
        Me.GvPDMaturityProfitDue.AppearanceCell.Options.UseTextOptions = True
        Me.GvPDMaturityProfitDue.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvPDMaturityProfitDue.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvPDMaturityProfitDue.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvPDMaturityProfitDue.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.GvPDMaturityProfitDue.AppearanceHeader.Options.UseFont = True
        Me.GvPDMaturityProfitDue.AppearanceHeader.Options.UseTextOptions = True
        Me.GvPDMaturityProfitDue.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvPDMaturityProfitDue.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvPDMaturityProfitDue.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvPDMaturityProfitDue.Caption = "GvPDMaturityProfitDue"
        Me.GvPDMaturityProfitDue.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvPDMaturityProfitDue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvPDMaturityProfitDue.FieldName = "InterestRM"
        Me.GvPDMaturityProfitDue.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvPDMaturityProfitDue.MinWidth = 90
        Me.GvPDMaturityProfitDue.Name = "GvPDMaturityProfitDue"
        Me.GvPDMaturityProfitDue.OptionsColumn.AllowEdit = False
        Me.GvPDMaturityProfitDue.ToolTip = "Last Maturity Interest Received"
        Me.GvPDMaturityProfitDue.Visible = True
        Me.GvPDMaturityProfitDue.VisibleIndex = 3
        Me.GvPDMaturityProfitDue.Width = 90
        '
        'GvPDPI
        '
        Me.GvPDPI.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.GvPDPI.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.GvPDPI.AppearanceCell.Options.UseBackColor = True
        Me.GvPDPI.AppearanceCell.Options.UseFont = True
        Me.GvPDPI.AppearanceCell.Options.UseTextOptions = True
        Me.GvPDPI.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvPDPI.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvPDPI.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvPDPI.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.GvPDPI.AppearanceHeader.Options.UseFont = True
        Me.GvPDPI.AppearanceHeader.Options.UseTextOptions = True
        Me.GvPDPI.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvPDPI.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvPDPI.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvPDPI.Caption = "GvPDPI"
        Me.GvPDPI.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvPDPI.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvPDPI.FieldName = "CalPI"
        Me.GvPDPI.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvPDPI.MinWidth = 90
        Me.GvPDPI.Name = "GvPDPI"
        Me.GvPDPI.OptionsColumn.AllowEdit = False
        Me.GvPDPI.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CalPI", "Custom ""#,##0.00;(#,##0.00);-""")})
        Me.GvPDPI.ToolTip = "Principle + Interest Received"
        Me.GvPDPI.Visible = True
        Me.GvPDPI.VisibleIndex = 4
        Me.GvPDPI.Width = 90
        '
        'GvPDWithdrawalInjection
        '
        Me.GvPDWithdrawalInjection.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.GvPDWithdrawalInjection.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.GvPDWithdrawalInjection.AppearanceCell.Options.UseBackColor = True
        Me.GvPDWithdrawalInjection.AppearanceCell.Options.UseFont = True
        Me.GvPDWithdrawalInjection.AppearanceCell.Options.UseTextOptions = True
        Me.GvPDWithdrawalInjection.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvPDWithdrawalInjection.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvPDWithdrawalInjection.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvPDWithdrawalInjection.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.GvPDWithdrawalInjection.AppearanceHeader.Options.UseFont = True
        Me.GvPDWithdrawalInjection.AppearanceHeader.Options.UseTextOptions = True
        Me.GvPDWithdrawalInjection.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvPDWithdrawalInjection.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvPDWithdrawalInjection.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvPDWithdrawalInjection.Caption = "GvPDWithdrawalInjection"
        Me.GvPDWithdrawalInjection.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvPDWithdrawalInjection.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvPDWithdrawalInjection.FieldName = "CalWithInj"
        Me.GvPDWithdrawalInjection.MinWidth = 90
        Me.GvPDWithdrawalInjection.Name = "GvPDWithdrawalInjection"
        Me.GvPDWithdrawalInjection.OptionsColumn.AllowEdit = False
        Me.GvPDWithdrawalInjection.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CalWithInj", "Custom ""#,##0.00;(#,##0.00);-""")})
        Me.GvPDWithdrawalInjection.ToolTip = "Calculated Field which return how much Withdrawal / Injection to this placement."
        Me.GvPDWithdrawalInjection.Visible = True
        Me.GvPDWithdrawalInjection.VisibleIndex = 5
        Me.GvPDWithdrawalInjection.Width = 90
        '
        'GvPDPlacementAdjustment
        '
        Me.GvPDPlacementAdjustment.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.GvPDPlacementAdjustment.AppearanceCell.Options.UseFont = True
        Me.GvPDPlacementAdjustment.AppearanceCell.Options.UseTextOptions = True
        Me.GvPDPlacementAdjustment.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvPDPlacementAdjustment.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvPDPlacementAdjustment.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvPDPlacementAdjustment.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.GvPDPlacementAdjustment.AppearanceHeader.Options.UseFont = True
        Me.GvPDPlacementAdjustment.AppearanceHeader.Options.UseTextOptions = True
        Me.GvPDPlacementAdjustment.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvPDPlacementAdjustment.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvPDPlacementAdjustment.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvPDPlacementAdjustment.Caption = "GvPDPlacementAdjustment"
        Me.GvPDPlacementAdjustment.DisplayFormat.FormatString = "Custom ""#,##0.00;(#,##0.00);-"""
        Me.GvPDPlacementAdjustment.FieldName = "Adjustment"
        Me.GvPDPlacementAdjustment.MinWidth = 90
        Me.GvPDPlacementAdjustment.Name = "GvPDPlacementAdjustment"
        Me.GvPDPlacementAdjustment.Visible = True
        Me.GvPDPlacementAdjustment.VisibleIndex = 6
        Me.GvPDPlacementAdjustment.Width = 90
        '
        'GvPDPlacement
        '
        Me.GvPDPlacement.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.GvPDPlacement.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.GvPDPlacement.AppearanceCell.Options.UseBackColor = True
        Me.GvPDPlacement.AppearanceCell.Options.UseFont = True
        Me.GvPDPlacement.AppearanceCell.Options.UseTextOptions = True
        Me.GvPDPlacement.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvPDPlacement.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvPDPlacement.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvPDPlacement.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.GvPDPlacement.AppearanceHeader.Options.UseFont = True
        Me.GvPDPlacement.AppearanceHeader.Options.UseTextOptions = True
        Me.GvPDPlacement.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvPDPlacement.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvPDPlacement.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvPDPlacement.Caption = "GvPDPlacement"
        Me.GvPDPlacement.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvPDPlacement.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvPDPlacement.FieldName = "FaceValue"
        Me.GvPDPlacement.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvPDPlacement.MinWidth = 95
        Me.GvPDPlacement.Name = "GvPDPlacement"
        Me.GvPDPlacement.OptionsColumn.AllowEdit = False
        Me.GvPDPlacement.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "FaceValue", "Custom ""#,##0.00;(#,##0.00);-""")})
        Me.GvPDPlacement.ToolTip = "Total placement amount"
        Me.GvPDPlacement.Visible = True
        Me.GvPDPlacement.VisibleIndex = 7
        Me.GvPDPlacement.Width = 95
        '
        'GvPDRate
        '
        Me.GvPDRate.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.GvPDRate.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.GvPDRate.AppearanceCell.Options.UseBackColor = True
        Me.GvPDRate.AppearanceCell.Options.UseFont = True
        Me.GvPDRate.AppearanceCell.Options.UseTextOptions = True
        Me.GvPDRate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvPDRate.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvPDRate.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvPDRate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.GvPDRate.AppearanceHeader.Options.UseFont = True
        Me.GvPDRate.AppearanceHeader.Options.UseTextOptions = True
        Me.GvPDRate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvPDRate.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvPDRate.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvPDRate.Caption = "GvPDRate"
        Me.GvPDRate.FieldName = "InterestRate"
        Me.GvPDRate.MinWidth = 50
        Me.GvPDRate.Name = "GvPDRate"
        Me.GvPDRate.OptionsColumn.AllowEdit = False
        Me.GvPDRate.ToolTip = "Interest Rate of this placement"
        Me.GvPDRate.Visible = True
        Me.GvPDRate.VisibleIndex = 8
        Me.GvPDRate.Width = 50
        '
        'GvPDTenor
        '
        Me.GvPDTenor.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.GvPDTenor.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.GvPDTenor.AppearanceCell.Options.UseBackColor = True
        Me.GvPDTenor.AppearanceCell.Options.UseFont = True
        Me.GvPDTenor.AppearanceCell.Options.UseTextOptions = True
        Me.GvPDTenor.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvPDTenor.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvPDTenor.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvPDTenor.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.GvPDTenor.AppearanceHeader.Options.UseFont = True
        Me.GvPDTenor.AppearanceHeader.Options.UseTextOptions = True
        Me.GvPDTenor.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvPDTenor.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvPDTenor.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvPDTenor.Caption = "GvPDTenor"
        Me.GvPDTenor.FieldName = "Tenor"
        Me.GvPDTenor.MinWidth = 50
        Me.GvPDTenor.Name = "GvPDTenor"
        Me.GvPDTenor.OptionsColumn.AllowEdit = False
        Me.GvPDTenor.ToolTip = "Tenor (DAY) of placement"
        Me.GvPDTenor.Visible = True
        Me.GvPDTenor.VisibleIndex = 9
        Me.GvPDTenor.Width = 50
        '
        'GvPDPlacementType
        '
        Me.GvPDPlacementType.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.GvPDPlacementType.AppearanceCell.Options.UseFont = True
        Me.GvPDPlacementType.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.GvPDPlacementType.AppearanceHeader.Options.UseFont = True
        Me.GvPDPlacementType.AppearanceHeader.Options.UseTextOptions = True
        Me.GvPDPlacementType.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvPDPlacementType.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvPDPlacementType.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvPDPlacementType.Caption = "GvPDPlacementType"
        Me.GvPDPlacementType.FieldName = "CshTypeDesc"
        Me.GvPDPlacementType.MinWidth = 80
        Me.GvPDPlacementType.Name = "GvPDPlacementType"
        Me.GvPDPlacementType.Visible = True
        Me.GvPDPlacementType.VisibleIndex = 10
        Me.GvPDPlacementType.Width = 80
        '
        'GvPDFinancialInstitution
        '
        Me.GvPDFinancialInstitution.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.GvPDFinancialInstitution.AppearanceCell.Options.UseFont = True
        Me.GvPDFinancialInstitution.AppearanceCell.Options.UseTextOptions = True
        Me.GvPDFinancialInstitution.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvPDFinancialInstitution.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvPDFinancialInstitution.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvPDFinancialInstitution.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.GvPDFinancialInstitution.AppearanceHeader.Options.UseFont = True
        Me.GvPDFinancialInstitution.AppearanceHeader.Options.UseTextOptions = True
        Me.GvPDFinancialInstitution.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvPDFinancialInstitution.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvPDFinancialInstitution.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvPDFinancialInstitution.Caption = "GvPDFinancialInstitution"
        Me.GvPDFinancialInstitution.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvPDFinancialInstitution.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvPDFinancialInstitution.FieldName = "FI"
        Me.GvPDFinancialInstitution.MinWidth = 80
        Me.GvPDFinancialInstitution.Name = "GvPDFinancialInstitution"
        Me.GvPDFinancialInstitution.ToolTip = "Financial Institution"
        Me.GvPDFinancialInstitution.Width = 80
        '
        'GvPDCounterPartyName
        '
        Me.GvPDCounterPartyName.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.GvPDCounterPartyName.AppearanceCell.Options.UseFont = True
        Me.GvPDCounterPartyName.AppearanceCell.Options.UseTextOptions = True
        Me.GvPDCounterPartyName.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvPDCounterPartyName.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvPDCounterPartyName.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvPDCounterPartyName.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.GvPDCounterPartyName.AppearanceHeader.Options.UseFont = True
        Me.GvPDCounterPartyName.AppearanceHeader.Options.UseTextOptions = True
        Me.GvPDCounterPartyName.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvPDCounterPartyName.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvPDCounterPartyName.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvPDCounterPartyName.Caption = "GvPDCounterPartyName"
        Me.GvPDCounterPartyName.FieldName = "CPName"
        Me.GvPDCounterPartyName.MinWidth = 100
        Me.GvPDCounterPartyName.Name = "GvPDCounterPartyName"
        Me.GvPDCounterPartyName.Visible = True
        Me.GvPDCounterPartyName.VisibleIndex = 11
        Me.GvPDCounterPartyName.Width = 100
        '
        'GvPDTradeDate
        '
        Me.GvPDTradeDate.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.GvPDTradeDate.AppearanceCell.Options.UseFont = True
        Me.GvPDTradeDate.AppearanceCell.Options.UseTextOptions = True
        Me.GvPDTradeDate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvPDTradeDate.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvPDTradeDate.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvPDTradeDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.GvPDTradeDate.AppearanceHeader.Options.UseFont = True
        Me.GvPDTradeDate.AppearanceHeader.Options.UseTextOptions = True
        Me.GvPDTradeDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvPDTradeDate.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvPDTradeDate.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvPDTradeDate.Caption = "GvPDTradeDate"
        Me.GvPDTradeDate.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.GvPDTradeDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvPDTradeDate.FieldName = "TradeDate"
        Me.GvPDTradeDate.MinWidth = 70
        Me.GvPDTradeDate.Name = "GvPDTradeDate"
        Me.GvPDTradeDate.ToolTip = "Trade Date"
        Me.GvPDTradeDate.Visible = True
        Me.GvPDTradeDate.VisibleIndex = 12
        Me.GvPDTradeDate.Width = 70
        '
        'GvPDMaturityDate
        '
        Me.GvPDMaturityDate.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.GvPDMaturityDate.AppearanceCell.Options.UseFont = True
        Me.GvPDMaturityDate.AppearanceCell.Options.UseTextOptions = True
        Me.GvPDMaturityDate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvPDMaturityDate.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvPDMaturityDate.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvPDMaturityDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.GvPDMaturityDate.AppearanceHeader.Options.UseFont = True
        Me.GvPDMaturityDate.AppearanceHeader.Options.UseTextOptions = True
        Me.GvPDMaturityDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvPDMaturityDate.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvPDMaturityDate.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvPDMaturityDate.Caption = "GvPDMaturityDate"
        Me.GvPDMaturityDate.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.GvPDMaturityDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvPDMaturityDate.FieldName = "MaturityDate"
        Me.GvPDMaturityDate.MinWidth = 70
        Me.GvPDMaturityDate.Name = "GvPDMaturityDate"
        Me.GvPDMaturityDate.ToolTip = "Maturity Date"
        Me.GvPDMaturityDate.Visible = True
        Me.GvPDMaturityDate.VisibleIndex = 13
        Me.GvPDMaturityDate.Width = 70
        '
        'GvPDInterestDue
        '
        Me.GvPDInterestDue.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.GvPDInterestDue.AppearanceCell.Options.UseBackColor = True
        Me.GvPDInterestDue.AppearanceCell.Options.UseFont = True
        Me.GvPDInterestDue.AppearanceCell.Options.UseTextOptions = True
        Me.GvPDInterestDue.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvPDInterestDue.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvPDInterestDue.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvPDInterestDue.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.GvPDInterestDue.AppearanceHeader.Options.UseFont = True
        Me.GvPDInterestDue.AppearanceHeader.Options.UseTextOptions = True
        Me.GvPDInterestDue.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvPDInterestDue.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvPDInterestDue.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvPDInterestDue.Caption = "GvPDInterestDue"
        Me.GvPDInterestDue.DisplayFormat.FormatString = "Custom ""#,##0.00;(#,##0.00);-"""
        Me.GvPDInterestDue.FieldName = "CalIntDue"
        Me.GvPDInterestDue.MinWidth = 70
        Me.GvPDInterestDue.Name = "GvPDInterestDue"
        Me.GvPDInterestDue.ToolTip = "Calculated Field which return interest due during maturity."
        Me.GvPDInterestDue.Visible = True
        Me.GvPDInterestDue.VisibleIndex = 14
        Me.GvPDInterestDue.Width = 70
        '
        'GvPDAccountNumber
        '
        Me.GvPDAccountNumber.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.GvPDAccountNumber.AppearanceCell.Options.UseFont = True
        Me.GvPDAccountNumber.AppearanceCell.Options.UseTextOptions = True
        Me.GvPDAccountNumber.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvPDAccountNumber.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvPDAccountNumber.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvPDAccountNumber.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.GvPDAccountNumber.AppearanceHeader.Options.UseFont = True
        Me.GvPDAccountNumber.AppearanceHeader.Options.UseTextOptions = True
        Me.GvPDAccountNumber.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvPDAccountNumber.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvPDAccountNumber.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvPDAccountNumber.Caption = "GvPDAccountNumber"
        Me.GvPDAccountNumber.FieldName = "SourceBankAccNum"
        Me.GvPDAccountNumber.MinWidth = 170
        Me.GvPDAccountNumber.Name = "GvPDAccountNumber"
        Me.GvPDAccountNumber.ToolTip = "Fund Source Bank Account Number"
        Me.GvPDAccountNumber.Visible = True
        Me.GvPDAccountNumber.VisibleIndex = 15
        Me.GvPDAccountNumber.Width = 170
        '
        'GcSettleGroup
        '
        Me.GcSettleGroup.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.GcSettleGroup.AppearanceHeader.Options.UseFont = True
        Me.GcSettleGroup.Caption = "Group"
        Me.GcSettleGroup.FieldName = "SettleGroup"
        Me.GcSettleGroup.Name = "GcSettleGroup"
        Me.GcSettleGroup.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        '
        'GvTrustee
        '
        Me.GvTrustee.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.GvTrustee.AppearanceHeader.Options.UseFont = True
        Me.GvTrustee.AppearanceHeader.Options.UseTextOptions = True
        Me.GvTrustee.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvTrustee.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvTrustee.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvTrustee.Caption = "GvTrustee"
        Me.GvTrustee.FieldName = "TrusteeCode"
        Me.GvTrustee.MinWidth = 65
        Me.GvTrustee.Name = "GvTrustee"
        Me.GvTrustee.Visible = True
        Me.GvTrustee.VisibleIndex = 16
        Me.GvTrustee.Width = 65
        '
        'GvDealerKeyInBy
        '
        Me.GvDealerKeyInBy.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.GvDealerKeyInBy.AppearanceHeader.Options.UseFont = True
        Me.GvDealerKeyInBy.AppearanceHeader.Options.UseTextOptions = True
        Me.GvDealerKeyInBy.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvDealerKeyInBy.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvDealerKeyInBy.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvDealerKeyInBy.Caption = "GvDealerKeyInBy"
        Me.GvDealerKeyInBy.FieldName = "DealerKeyInBy"
        Me.GvDealerKeyInBy.MinWidth = 65
        Me.GvDealerKeyInBy.Name = "GvDealerKeyInBy"
        Me.GvDealerKeyInBy.Visible = True
        Me.GvDealerKeyInBy.VisibleIndex = 17
        Me.GvDealerKeyInBy.Width = 65
        '
        'GridView3
        '
        Me.GridView3.Appearance.Row.BackColor = System.Drawing.Color.PeachPuff
        Me.GridView3.Appearance.Row.Options.UseBackColor = True
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn14, Me.GridColumn15, Me.GridColumn16})
        Me.GridView3.GridControl = Me.GCPlacement
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsView.ShowGroupPanel = False
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "Fund"
        Me.GridColumn14.FieldName = "qFundCode"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 0
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "TB Date"
        Me.GridColumn15.FieldName = "TBDate"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 1
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "Total Cash Available"
        Me.GridColumn16.FieldName = "TotalCashAvailable"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 2
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.txtPrintPageFlagPlacement)
        Me.Panel4.Controls.Add(Me.PanelControl2)
        Me.Panel4.Controls.Add(Me.PanelControl1)
        Me.Panel4.Controls.Add(Me.btnPrintPlacementAll)
        Me.Panel4.Controls.Add(Me.btnPrintPlacement)
        Me.Panel4.Controls.Add(Me.btnLoadPlacement)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1154, 134)
        Me.Panel4.TabIndex = 1
        '
        'txtPrintPageFlagPlacement
        '
        Me.txtPrintPageFlagPlacement.EditValue = "0"
        Me.txtPrintPageFlagPlacement.Location = New System.Drawing.Point(499, 25)
        Me.txtPrintPageFlagPlacement.Name = "txtPrintPageFlagPlacement"
        Me.txtPrintPageFlagPlacement.Properties.Mask.EditMask = "n0"
        Me.txtPrintPageFlagPlacement.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtPrintPageFlagPlacement.Size = New System.Drawing.Size(169, 20)
        Me.txtPrintPageFlagPlacement.TabIndex = 91
        Me.txtPrintPageFlagPlacement.Visible = False
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.cmbFI)
        Me.PanelControl2.Controls.Add(Me.rbBroker)
        Me.PanelControl2.Controls.Add(Me.lblFI)
        Me.PanelControl2.Location = New System.Drawing.Point(3, 73)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(394, 56)
        Me.PanelControl2.TabIndex = 90
        '
        'cmbFI
        '
        Me.cmbFI.Location = New System.Drawing.Point(149, 27)
        Me.cmbFI.Name = "cmbFI"
        Me.cmbFI.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmbFI.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem4.Text = "Financial Institution"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Click to view Financial Institution."
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.cmbFI.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject3, "", Nothing, SuperToolTip4, True)})
        Me.cmbFI.Properties.DropDownRows = 8
        Me.cmbFI.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFI.Properties.HotTrackItems = False
        Me.cmbFI.Properties.NullText = ""
        Me.cmbFI.Properties.PopupWidth = 350
        Me.cmbFI.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.cmbFI.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFI.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFI.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem5.Text = "Financial Institution"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Please Key In and Press ""Enter"""
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.cmbFI.SuperTip = SuperToolTip5
        Me.cmbFI.TabIndex = 95
        '
        'rbBroker
        '
        Me.rbBroker.AutoSize = True
        Me.rbBroker.Location = New System.Drawing.Point(13, 6)
        Me.rbBroker.Name = "rbBroker"
        Me.rbBroker.Size = New System.Drawing.Size(66, 17)
        Me.rbBroker.TabIndex = 93
        Me.rbBroker.TabStop = True
        Me.rbBroker.Text = "rbBroker"
        Me.rbBroker.UseVisualStyleBackColor = True
        '
        'lblFI
        '
        Me.lblFI.Location = New System.Drawing.Point(8, 31)
        Me.lblFI.Name = "lblFI"
        Me.lblFI.Size = New System.Drawing.Size(20, 13)
        Me.lblFI.TabIndex = 94
        Me.lblFI.Text = "lblFI"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.chkAutoPrintByPagePlacement)
        Me.PanelControl1.Controls.Add(Me.rbTrustee)
        Me.PanelControl1.Controls.Add(Me.cmbTrustee)
        Me.PanelControl1.Controls.Add(Me.lblTrustee)
        Me.PanelControl1.Location = New System.Drawing.Point(3, 3)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(394, 65)
        Me.PanelControl1.TabIndex = 88
        '
        'chkAutoPrintByPagePlacement
        '
        Me.chkAutoPrintByPagePlacement.EditValue = True
        Me.chkAutoPrintByPagePlacement.Location = New System.Drawing.Point(23, 46)
        Me.chkAutoPrintByPagePlacement.Name = "chkAutoPrintByPagePlacement"
        Me.chkAutoPrintByPagePlacement.Properties.Caption = "Auto Print By Print Page Flag?"
        Me.chkAutoPrintByPagePlacement.Size = New System.Drawing.Size(188, 19)
        Me.chkAutoPrintByPagePlacement.TabIndex = 96
        '
        'rbTrustee
        '
        Me.rbTrustee.AutoSize = True
        Me.rbTrustee.Location = New System.Drawing.Point(17, 4)
        Me.rbTrustee.Name = "rbTrustee"
        Me.rbTrustee.Size = New System.Drawing.Size(72, 17)
        Me.rbTrustee.TabIndex = 92
        Me.rbTrustee.TabStop = True
        Me.rbTrustee.Text = "rbTrustee"
        Me.rbTrustee.UseVisualStyleBackColor = True
        '
        'cmbTrustee
        '
        Me.cmbTrustee.Location = New System.Drawing.Point(155, 24)
        Me.cmbTrustee.Name = "cmbTrustee"
        Me.cmbTrustee.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbTrustee.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem6.Text = "Financial Institution"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Click to view Financial Institution."
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.cmbTrustee.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject4, "", Nothing, SuperToolTip6, True)})
        Me.cmbTrustee.Properties.DropDownRows = 8
        Me.cmbTrustee.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbTrustee.Properties.HotTrackItems = False
        Me.cmbTrustee.Properties.NullText = ""
        Me.cmbTrustee.Properties.PopupWidth = 350
        Me.cmbTrustee.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.cmbTrustee.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbTrustee.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbTrustee.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem7.Text = "Trustee "
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Please Key In and Press ""Enter"""
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.cmbTrustee.SuperTip = SuperToolTip7
        Me.cmbTrustee.TabIndex = 90
        '
        'lblTrustee
        '
        Me.lblTrustee.Location = New System.Drawing.Point(14, 25)
        Me.lblTrustee.Name = "lblTrustee"
        Me.lblTrustee.Size = New System.Drawing.Size(47, 13)
        Me.lblTrustee.TabIndex = 88
        Me.lblTrustee.Text = "lblTrustee"
        '
        'btnPrintPlacementAll
        '
        Me.btnPrintPlacementAll.Image = My.Resources.Resources.Fendaren_Print
        Me.btnPrintPlacementAll.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnPrintPlacementAll.Location = New System.Drawing.Point(595, 71)
        Me.btnPrintPlacementAll.Name = "btnPrintPlacementAll"
        Me.btnPrintPlacementAll.Size = New System.Drawing.Size(90, 56)
        Me.btnPrintPlacementAll.TabIndex = 74
        Me.btnPrintPlacementAll.Text = "btnPrintPlacementAll"
        '
        'btnPrintPlacement
        '
        Me.btnPrintPlacement.Image = My.Resources.Resources.Fendaren_Print
        Me.btnPrintPlacement.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnPrintPlacement.Location = New System.Drawing.Point(499, 71)
        Me.btnPrintPlacement.Name = "btnPrintPlacement"
        Me.btnPrintPlacement.Size = New System.Drawing.Size(90, 56)
        Me.btnPrintPlacement.TabIndex = 74
        Me.btnPrintPlacement.Text = "btnPrintPlacement"
        '
        'btnLoadPlacement
        '
        Me.btnLoadPlacement.Image = My.Resources.Resources.Fendaren_Search
        Me.btnLoadPlacement.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnLoadPlacement.Location = New System.Drawing.Point(403, 71)
        Me.btnLoadPlacement.Name = "btnLoadPlacement"
        Me.btnLoadPlacement.Size = New System.Drawing.Size(90, 56)
        Me.btnLoadPlacement.TabIndex = 73
        Me.btnLoadPlacement.Text = "btnLoadPlacement"
        '
        'TPHolding
        '
        Me.TPHolding.Controls.Add(Me.GCHolding)
        Me.TPHolding.Controls.Add(Me.Panel6)
        Me.TPHolding.Location = New System.Drawing.Point(4, 22)
        Me.TPHolding.Name = "TPHolding"
        Me.TPHolding.Padding = New System.Windows.Forms.Padding(3)
        Me.TPHolding.Size = New System.Drawing.Size(1154, 491)
        Me.TPHolding.TabIndex = 4
        Me.TPHolding.Text = "TPHolding"
        Me.TPHolding.UseVisualStyleBackColor = True
        '
        'GCHolding
        '
        Me.GCHolding.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GCHolding.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(2)
        Me.GCHolding.Location = New System.Drawing.Point(3, 101)
        Me.GCHolding.MainView = Me.GvHolding
        Me.GCHolding.Margin = New System.Windows.Forms.Padding(2)
        Me.GCHolding.Name = "GCHolding"
        Me.GCHolding.Size = New System.Drawing.Size(1148, 387)
        Me.GCHolding.TabIndex = 23
        Me.GCHolding.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GvHolding, Me.GridView4})
        '
        'GvHolding
        '
        Me.GvHolding.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 7.5!)
        Me.GvHolding.Appearance.FooterPanel.Options.UseFont = True
        Me.GvHolding.Appearance.FooterPanel.Options.UseTextOptions = True
        Me.GvHolding.Appearance.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvHolding.Appearance.FooterPanel.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvHolding.Appearance.GroupFooter.Options.UseTextOptions = True
        Me.GvHolding.Appearance.GroupFooter.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvHolding.Appearance.GroupFooter.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvHolding.Appearance.GroupFooter.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvHolding.Appearance.GroupPanel.BackColor = System.Drawing.Color.White
        Me.GvHolding.Appearance.GroupPanel.BackColor2 = System.Drawing.Color.White
        Me.GvHolding.Appearance.GroupPanel.BorderColor = System.Drawing.Color.White
        Me.GvHolding.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GvHolding.Appearance.GroupPanel.Options.UseBorderColor = True
        Me.GvHolding.Appearance.GroupRow.Options.UseTextOptions = True
        Me.GvHolding.Appearance.GroupRow.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvHolding.Appearance.GroupRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvHolding.Appearance.GroupRow.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvHolding.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GvHolding.Appearance.HeaderPanel.Options.UseFont = True
        Me.GvHolding.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GvHolding.Appearance.HeaderPanel.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvHolding.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvHolding.Appearance.Row.Options.UseTextOptions = True
        Me.GvHolding.Appearance.Row.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvHolding.Appearance.Row.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvHolding.Appearance.Row.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvHolding.AppearancePrint.EvenRow.BackColor = System.Drawing.Color.White
        Me.GvHolding.AppearancePrint.EvenRow.BackColor2 = System.Drawing.Color.White
        Me.GvHolding.AppearancePrint.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GvHolding.AppearancePrint.GroupFooter.Options.UseForeColor = True
        Me.GvHolding.AppearancePrint.GroupFooter.Options.UseTextOptions = True
        Me.GvHolding.AppearancePrint.HeaderPanel.Options.UseTextOptions = True
        Me.GvHolding.AppearancePrint.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvHolding.AppearancePrint.OddRow.BackColor = System.Drawing.Color.White
        Me.GvHolding.AppearancePrint.Preview.BackColor = System.Drawing.Color.White
        Me.GvHolding.AppearancePrint.Preview.Options.UseTextOptions = True
        Me.GvHolding.AppearancePrint.Preview.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvHolding.AppearancePrint.Row.Options.UseTextOptions = True
        Me.GvHolding.AppearancePrint.Row.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvHolding.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvHdFundCode, Me.GvHdFundName, Me.GvHdPlacement, Me.GvHdInterest, Me.GvHdRate, Me.GvHdTenor, Me.GvHdMoneyMarketType, Me.GvHdFinancialInstitution, Me.GvHdTradeDate, Me.GvHdMaturityDate, Me.GvHdTrustee, Me.GvHdUTFlag})
        Me.GvHolding.DetailHeight = 450
        Me.GvHolding.DetailTabHeaderLocation = DevExpress.XtraTab.TabHeaderLocation.Top
        Me.GvHolding.DetailVerticalIndent = 1
        Me.GvHolding.GridControl = Me.GCHolding
        Me.GvHolding.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "FaceValue", Me.GvHdPlacement, "{0:n2}")})
        Me.GvHolding.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GvHolding.Name = "GvHolding"
        Me.GvHolding.OptionsBehavior.AutoExpandAllGroups = True
        Me.GvHolding.OptionsDetail.SmartDetailExpandButtonMode = DevExpress.XtraGrid.Views.Grid.DetailExpandButtonMode.CheckDefaultDetail
        Me.GvHolding.OptionsMenu.EnableColumnMenu = False
        Me.GvHolding.OptionsMenu.EnableGroupPanelMenu = False
        Me.GvHolding.OptionsPrint.ExpandAllDetails = True
        Me.GvHolding.OptionsPrint.PrintFooter = False
        Me.GvHolding.OptionsPrint.PrintPreview = True
        Me.GvHolding.OptionsPrint.PrintVertLines = False
        Me.GvHolding.OptionsView.BestFitMaxRowCount = 1
        Me.GvHolding.OptionsView.ColumnAutoWidth = False
        Me.GvHolding.OptionsView.GroupDrawMode = DevExpress.XtraGrid.Views.Grid.GroupDrawMode.Standard
        Me.GvHolding.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded
        Me.GvHolding.OptionsView.ShowGroupPanel = False
        Me.GvHolding.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        '
        'GvHdFundCode
        '
        Me.GvHdFundCode.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvHdFundCode.AppearanceCell.Options.UseFont = True
        Me.GvHdFundCode.AppearanceCell.Options.UseTextOptions = True
        Me.GvHdFundCode.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvHdFundCode.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvHdFundCode.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvHdFundCode.AppearanceHeader.Options.UseTextOptions = True
        Me.GvHdFundCode.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvHdFundCode.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvHdFundCode.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvHdFundCode.Caption = "GvHdFundCode"
        Me.GvHdFundCode.FieldName = "qFundCode"
        Me.GvHdFundCode.MinWidth = 75
        Me.GvHdFundCode.Name = "GvHdFundCode"
        Me.GvHdFundCode.ToolTip = "Fund Name"
        Me.GvHdFundCode.Visible = True
        Me.GvHdFundCode.VisibleIndex = 0
        '
        'GvHdFundName
        '
        Me.GvHdFundName.AppearanceCell.Options.UseTextOptions = True
        Me.GvHdFundName.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvHdFundName.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvHdFundName.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvHdFundName.Caption = "GvHdFundName"
        Me.GvHdFundName.FieldName = "FundName"
        Me.GvHdFundName.MinWidth = 180
        Me.GvHdFundName.Name = "GvHdFundName"
        Me.GvHdFundName.Visible = True
        Me.GvHdFundName.VisibleIndex = 1
        Me.GvHdFundName.Width = 257
        '
        'GvHdPlacement
        '
        Me.GvHdPlacement.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.GvHdPlacement.AppearanceCell.Options.UseBackColor = True
        Me.GvHdPlacement.AppearanceCell.Options.UseTextOptions = True
        Me.GvHdPlacement.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvHdPlacement.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvHdPlacement.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvHdPlacement.AppearanceHeader.Options.UseTextOptions = True
        Me.GvHdPlacement.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvHdPlacement.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvHdPlacement.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvHdPlacement.Caption = "GvHdPlacement"
        Me.GvHdPlacement.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvHdPlacement.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvHdPlacement.FieldName = "UnitFaceValue"
        Me.GvHdPlacement.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvHdPlacement.MinWidth = 100
        Me.GvHdPlacement.Name = "GvHdPlacement"
        Me.GvHdPlacement.OptionsColumn.AllowEdit = False
        Me.GvHdPlacement.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "FaceValue", "Custom ""#,##0.00;(#,##0.00);-""")})
        Me.GvHdPlacement.ToolTip = "Total placement amount"
        Me.GvHdPlacement.Visible = True
        Me.GvHdPlacement.VisibleIndex = 2
        Me.GvHdPlacement.Width = 120
        '
        'GvHdInterest
        '
        Me.GvHdInterest.AppearanceCell.Options.UseBackColor = True
        Me.GvHdInterest.AppearanceCell.Options.UseTextOptions = True
        Me.GvHdInterest.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvHdInterest.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvHdInterest.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvHdInterest.AppearanceHeader.Options.UseTextOptions = True
        Me.GvHdInterest.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvHdInterest.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvHdInterest.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvHdInterest.Caption = "GvHdInterest"
        Me.GvHdInterest.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvHdInterest.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvHdInterest.FieldName = "InterestCalc"
        Me.GvHdInterest.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvHdInterest.MinWidth = 120
        Me.GvHdInterest.Name = "GvHdInterest"
        Me.GvHdInterest.ToolTip = "Calculated Field which return interest due during maturity."
        Me.GvHdInterest.Visible = True
        Me.GvHdInterest.VisibleIndex = 3
        Me.GvHdInterest.Width = 120
        '
        'GvHdRate
        '
        Me.GvHdRate.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.GvHdRate.AppearanceCell.Options.UseBackColor = True
        Me.GvHdRate.AppearanceCell.Options.UseTextOptions = True
        Me.GvHdRate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvHdRate.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvHdRate.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvHdRate.AppearanceHeader.Options.UseTextOptions = True
        Me.GvHdRate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvHdRate.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvHdRate.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvHdRate.Caption = "GvHdRate"
        Me.GvHdRate.FieldName = "PurchaseYTM"
        Me.GvHdRate.MinWidth = 50
        Me.GvHdRate.Name = "GvHdRate"
        Me.GvHdRate.OptionsColumn.AllowEdit = False
        Me.GvHdRate.ToolTip = "Interest Rate of this placement"
        Me.GvHdRate.Visible = True
        Me.GvHdRate.VisibleIndex = 4
        Me.GvHdRate.Width = 50
        '
        'GvHdTenor
        '
        Me.GvHdTenor.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.GvHdTenor.AppearanceCell.Options.UseBackColor = True
        Me.GvHdTenor.AppearanceCell.Options.UseTextOptions = True
        Me.GvHdTenor.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvHdTenor.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvHdTenor.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvHdTenor.AppearanceHeader.Options.UseTextOptions = True
        Me.GvHdTenor.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvHdTenor.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvHdTenor.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvHdTenor.Caption = "GvHdTenor"
        Me.GvHdTenor.FieldName = "Tenor"
        Me.GvHdTenor.MinWidth = 50
        Me.GvHdTenor.Name = "GvHdTenor"
        Me.GvHdTenor.OptionsColumn.AllowEdit = False
        Me.GvHdTenor.ToolTip = "Tenor (DAY) of placement"
        Me.GvHdTenor.Visible = True
        Me.GvHdTenor.VisibleIndex = 5
        Me.GvHdTenor.Width = 50
        '
        'GvHdMoneyMarketType
        '
        Me.GvHdMoneyMarketType.Caption = "GvHdMoneyMarketType"
        Me.GvHdMoneyMarketType.FieldName = "CshTypeDesc"
        Me.GvHdMoneyMarketType.Name = "GvHdMoneyMarketType"
        Me.GvHdMoneyMarketType.Visible = True
        Me.GvHdMoneyMarketType.VisibleIndex = 11
        '
        'GvHdFinancialInstitution
        '
        Me.GvHdFinancialInstitution.AppearanceCell.Options.UseTextOptions = True
        Me.GvHdFinancialInstitution.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvHdFinancialInstitution.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvHdFinancialInstitution.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvHdFinancialInstitution.AppearanceHeader.Options.UseTextOptions = True
        Me.GvHdFinancialInstitution.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvHdFinancialInstitution.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvHdFinancialInstitution.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvHdFinancialInstitution.Caption = "GvHdFinancialInstitution"
        Me.GvHdFinancialInstitution.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvHdFinancialInstitution.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvHdFinancialInstitution.FieldName = "FI"
        Me.GvHdFinancialInstitution.MinWidth = 80
        Me.GvHdFinancialInstitution.Name = "GvHdFinancialInstitution"
        Me.GvHdFinancialInstitution.ToolTip = "Financial Institution"
        Me.GvHdFinancialInstitution.Visible = True
        Me.GvHdFinancialInstitution.VisibleIndex = 6
        Me.GvHdFinancialInstitution.Width = 80
        '
        'GvHdTradeDate
        '
        Me.GvHdTradeDate.AppearanceCell.Options.UseTextOptions = True
        Me.GvHdTradeDate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvHdTradeDate.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvHdTradeDate.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvHdTradeDate.AppearanceHeader.Options.UseTextOptions = True
        Me.GvHdTradeDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvHdTradeDate.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvHdTradeDate.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvHdTradeDate.Caption = "GvHdTradeDate"
        Me.GvHdTradeDate.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.GvHdTradeDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvHdTradeDate.FieldName = "PurchaseDate"
        Me.GvHdTradeDate.MinWidth = 70
        Me.GvHdTradeDate.Name = "GvHdTradeDate"
        Me.GvHdTradeDate.ToolTip = "Trade Date"
        Me.GvHdTradeDate.Visible = True
        Me.GvHdTradeDate.VisibleIndex = 7
        Me.GvHdTradeDate.Width = 70
        '
        'GvHdMaturityDate
        '
        Me.GvHdMaturityDate.AppearanceCell.Options.UseTextOptions = True
        Me.GvHdMaturityDate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvHdMaturityDate.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvHdMaturityDate.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvHdMaturityDate.AppearanceHeader.Options.UseTextOptions = True
        Me.GvHdMaturityDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvHdMaturityDate.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GvHdMaturityDate.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GvHdMaturityDate.Caption = "GvHdMaturityDate"
        Me.GvHdMaturityDate.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.GvHdMaturityDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvHdMaturityDate.FieldName = "MaturityDate"
        Me.GvHdMaturityDate.MinWidth = 70
        Me.GvHdMaturityDate.Name = "GvHdMaturityDate"
        Me.GvHdMaturityDate.ToolTip = "Maturity Date"
        Me.GvHdMaturityDate.Visible = True
        Me.GvHdMaturityDate.VisibleIndex = 8
        Me.GvHdMaturityDate.Width = 70
        '
        'GvHdTrustee
        '
        Me.GvHdTrustee.Caption = "GvHdTrustee"
        Me.GvHdTrustee.FieldName = "Trustee"
        Me.GvHdTrustee.MinWidth = 50
        Me.GvHdTrustee.Name = "GvHdTrustee"
        Me.GvHdTrustee.Visible = True
        Me.GvHdTrustee.VisibleIndex = 9
        Me.GvHdTrustee.Width = 90
        '
        'GvHdUTFlag
        '
        Me.GvHdUTFlag.Caption = "GvHdUTFlag"
        Me.GvHdUTFlag.FieldName = "UTFlag"
        Me.GvHdUTFlag.Name = "GvHdUTFlag"
        Me.GvHdUTFlag.Visible = True
        Me.GvHdUTFlag.VisibleIndex = 10
        '
        'GridView4
        '
        Me.GridView4.Appearance.Row.BackColor = System.Drawing.Color.PeachPuff
        Me.GridView4.Appearance.Row.Options.UseBackColor = True
        Me.GridView4.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn26, Me.GridColumn27, Me.GridColumn28})
        Me.GridView4.GridControl = Me.GCHolding
        Me.GridView4.Name = "GridView4"
        Me.GridView4.OptionsView.ShowGroupPanel = False
        '
        'GridColumn26
        '
        Me.GridColumn26.Caption = "Fund"
        Me.GridColumn26.FieldName = "qFundCode"
        Me.GridColumn26.Name = "GridColumn26"
        Me.GridColumn26.Visible = True
        Me.GridColumn26.VisibleIndex = 0
        '
        'GridColumn27
        '
        Me.GridColumn27.Caption = "TB Date"
        Me.GridColumn27.FieldName = "TBDate"
        Me.GridColumn27.Name = "GridColumn27"
        Me.GridColumn27.Visible = True
        Me.GridColumn27.VisibleIndex = 1
        '
        'GridColumn28
        '
        Me.GridColumn28.Caption = "Total Cash Available"
        Me.GridColumn28.FieldName = "TotalCashAvailable"
        Me.GridColumn28.Name = "GridColumn28"
        Me.GridColumn28.Visible = True
        Me.GridColumn28.VisibleIndex = 2
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.PanelControl4)
        Me.Panel6.Controls.Add(Me.btnPrintHolding)
        Me.Panel6.Controls.Add(Me.btnLoadHolding)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(3, 3)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1148, 98)
        Me.Panel6.TabIndex = 2
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.dtMaturityDate)
        Me.PanelControl4.Controls.Add(Me.lblMaturityDate)
        Me.PanelControl4.Controls.Add(Me.dtHistoryDate)
        Me.PanelControl4.Controls.Add(Me.lblHoldingDate)
        Me.PanelControl4.Controls.Add(Me.lblFund)
        Me.PanelControl4.Controls.Add(Me.cmbFundHolding)
        Me.PanelControl4.Location = New System.Drawing.Point(3, 3)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(394, 92)
        Me.PanelControl4.TabIndex = 88
        '
        'dtMaturityDate
        '
        Me.dtMaturityDate.EditValue = Nothing
        Me.dtMaturityDate.Location = New System.Drawing.Point(130, 37)
        Me.dtMaturityDate.Name = "dtMaturityDate"
        Me.dtMaturityDate.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtMaturityDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtMaturityDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtMaturityDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtMaturityDate.Size = New System.Drawing.Size(150, 20)
        Me.dtMaturityDate.TabIndex = 94
        '
        'lblMaturityDate
        '
        Me.lblMaturityDate.Location = New System.Drawing.Point(14, 40)
        Me.lblMaturityDate.Name = "lblMaturityDate"
        Me.lblMaturityDate.Size = New System.Drawing.Size(73, 13)
        Me.lblMaturityDate.TabIndex = 95
        Me.lblMaturityDate.Text = "lblMaturityDate"
        '
        'dtHistoryDate
        '
        Me.dtHistoryDate.EditValue = Nothing
        Me.dtHistoryDate.Location = New System.Drawing.Point(130, 13)
        Me.dtHistoryDate.Name = "dtHistoryDate"
        Me.dtHistoryDate.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtHistoryDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtHistoryDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtHistoryDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtHistoryDate.Size = New System.Drawing.Size(150, 20)
        Me.dtHistoryDate.TabIndex = 92
        '
        'lblHoldingDate
        '
        Me.lblHoldingDate.Location = New System.Drawing.Point(14, 16)
        Me.lblHoldingDate.Name = "lblHoldingDate"
        Me.lblHoldingDate.Size = New System.Drawing.Size(68, 13)
        Me.lblHoldingDate.TabIndex = 93
        Me.lblHoldingDate.Text = "lblHoldingDate"
        '
        'lblFund
        '
        Me.lblFund.Location = New System.Drawing.Point(14, 66)
        Me.lblFund.Name = "lblFund"
        Me.lblFund.Size = New System.Drawing.Size(34, 13)
        Me.lblFund.TabIndex = 91
        Me.lblFund.Text = "lblFund"
        '
        'cmbFundHolding
        '
        Me.cmbFundHolding.Location = New System.Drawing.Point(130, 63)
        Me.cmbFundHolding.Name = "cmbFundHolding"
        Me.cmbFundHolding.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbFundHolding.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem8.Text = "Financial Institution"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Click to view Financial Institution."
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.cmbFundHolding.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, "", Nothing, SuperToolTip8, True)})
        Me.cmbFundHolding.Properties.DropDownRows = 8
        Me.cmbFundHolding.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundHolding.Properties.HotTrackItems = False
        Me.cmbFundHolding.Properties.NullText = ""
        Me.cmbFundHolding.Properties.PopupWidth = 350
        Me.cmbFundHolding.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.cmbFundHolding.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundHolding.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundHolding.Size = New System.Drawing.Size(150, 20)
        Me.cmbFundHolding.TabIndex = 90
        '
        'btnPrintHolding
        '
        Me.btnPrintHolding.Image = My.Resources.Resources.Fendaren_Print
        Me.btnPrintHolding.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnPrintHolding.Location = New System.Drawing.Point(497, 13)
        Me.btnPrintHolding.Name = "btnPrintHolding"
        Me.btnPrintHolding.Size = New System.Drawing.Size(90, 56)
        Me.btnPrintHolding.TabIndex = 74
        Me.btnPrintHolding.Text = "btnPrintHolding"
        '
        'btnLoadHolding
        '
        Me.btnLoadHolding.Image = My.Resources.Resources.Fendaren_Search
        Me.btnLoadHolding.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnLoadHolding.Location = New System.Drawing.Point(401, 13)
        Me.btnLoadHolding.Name = "btnLoadHolding"
        Me.btnLoadHolding.Size = New System.Drawing.Size(90, 56)
        Me.btnLoadHolding.TabIndex = 73
        Me.btnLoadHolding.Text = "btnLoadHolding"
        '
        'TPReports
        '
        Me.TPReports.Location = New System.Drawing.Point(4, 22)
        Me.TPReports.Name = "TPReports"
        Me.TPReports.Size = New System.Drawing.Size(1154, 491)
        Me.TPReports.TabIndex = 3
        Me.TPReports.Text = "TPReports"
        Me.TPReports.UseVisualStyleBackColor = True
        '
        'PrintableComponentLink1
        '
        Me.PrintableComponentLink1.Component = Me.GcCashFlow
        Me.PrintableComponentLink1.Landscape = True
        Me.PrintableComponentLink1.Margins = Nothing
        Me.PrintableComponentLink1.PaperKind = DevExpress.Drawing.Printing.DXPaperKind.A4
        Me.PrintableComponentLink1.PrintingSystemBase = Me.PrintingSystem1
        '
        'PrintingSystem1
        '
        Me.PrintingSystem1.Links.AddRange(New Object() {Me.PrintableComponentLink2})
        '
        'PrintableComponentLink2
        '
        Me.PrintableComponentLink2.Landscape = True
        Me.PrintableComponentLink2.PaperKind = DevExpress.Drawing.Printing.DXPaperKind.A4
        Me.PrintableComponentLink2.PrintingSystemBase = Me.PrintingSystem1
        '
        'UCRCRptPrinting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel1)
        Me.Name = "UCRCRptPrinting"
        Me.Size = New System.Drawing.Size(1162, 517)
        Me.Panel1.ResumeLayout(False)
        Me.TCPlacement.ResumeLayout(False)
        Me.TPNOCF.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.GcCashFlow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GvCashFlow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.txtPrintPageFlag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAutoPrintByPrintPageFlag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TPNOPlacement.ResumeLayout(False)
        CType(Me.GCPlacement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GvPlacement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        CType(Me.txtPrintPageFlagPlacement.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.cmbFI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.chkAutoPrintByPagePlacement.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTrustee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TPHolding.ResumeLayout(False)
        CType(Me.GCHolding, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GvHolding, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.PanelControl4.PerformLayout()
        CType(Me.dtMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtMaturityDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtHistoryDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtHistoryDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundHolding.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
