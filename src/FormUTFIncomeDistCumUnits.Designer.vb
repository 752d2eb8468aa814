<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormUTFIncomeDistCumUnits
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormUTFIncomeDistCumUnits))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.lblEventID = New DevExpress.XtraEditors.LabelControl()
        Me.btnExcel = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.gcHolDetails = New DevExpress.XtraGrid.GridControl()
        Me.gvHolDetails = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFundPrefixMap = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFundName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAgentCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccUnit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccDistMethod = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccWTHTaxFlag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccGrossProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccWTHTax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccLocTax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccForTax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccNetProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccNonAllowExp = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccDistPerUnit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccDE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTaxableInc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccNonTaxableInc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTranUnit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccNewUnitPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblDistNo = New DevExpress.XtraEditors.LabelControl()
        Me.lblExDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblEntitlementDate = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.lblStockName = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.lblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lblAccDate = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.gcHolDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvHolDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblEventID
        '
        Me.lblEventID.Appearance.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblEventID.Appearance.Options.UseForeColor = True
        Me.lblEventID.Location = New System.Drawing.Point(106, 13)
        Me.lblEventID.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.lblEventID.Name = "lblEventID"
        Me.lblEventID.Size = New System.Drawing.Size(49, 13)
        Me.lblEventID.TabIndex = 30
        Me.lblEventID.Text = "lblEventID"
        '
        'btnExcel
        '
        Me.btnExcel.ImageOptions.Image = CType(resources.GetObject("btnExcel.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExcel.Location = New System.Drawing.Point(872, 18)
        Me.btnExcel.Margin = New System.Windows.Forms.Padding(2)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(116, 44)
        ToolTipTitleItem1.Text = "Excel"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click Here to Export to Excel"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnExcel.SuperTip = SuperToolTip1
        Me.btnExcel.TabIndex = 28
        Me.btnExcel.Text = "Export to Excel"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(19, 31)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(58, 13)
        Me.LabelControl3.TabIndex = 31
        Me.LabelControl3.Text = "Stock Code:"
        '
        'gcHolDetails
        '
        Me.gcHolDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcHolDetails.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.gcHolDetails.Location = New System.Drawing.Point(2, 23)
        Me.gcHolDetails.MainView = Me.gvHolDetails
        Me.gcHolDetails.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.gcHolDetails.Name = "gcHolDetails"
        Me.gcHolDetails.Size = New System.Drawing.Size(1014, 272)
        Me.gcHolDetails.TabIndex = 0
        Me.gcHolDetails.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvHolDetails})
        '
        'gvHolDetails
        '
        Me.gvHolDetails.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccStockCode, Me.gccFundCode, Me.gccFundPrefixMap, Me.gccFundName, Me.gccAgentCode, Me.gccUnit, Me.gccDistMethod, Me.gccWTHTaxFlag, Me.gccGrossProceed, Me.gccWTHTax, Me.gccLocTax, Me.gccForTax, Me.gccNetProceed, Me.gccNonAllowExp, Me.gccDistPerUnit, Me.gccDE, Me.gccTaxableInc, Me.gccNonTaxableInc, Me.gccTranUnit, Me.gccNewUnitPrice})
        Me.gvHolDetails.DetailHeight = 284
        Me.gvHolDetails.FixedLineWidth = 3
        Me.gvHolDetails.GridControl = Me.gcHolDetails
        Me.gvHolDetails.LevelIndent = 0
        Me.gvHolDetails.Name = "gvHolDetails"
        Me.gvHolDetails.OptionsBehavior.ReadOnly = True
        Me.gvHolDetails.OptionsView.ColumnAutoWidth = False
        Me.gvHolDetails.OptionsView.ShowFooter = True
        Me.gvHolDetails.PreviewIndent = 0
        '
        'gccStockCode
        '
        Me.gccStockCode.Caption = "Stock Code"
        Me.gccStockCode.FieldName = "qStockCode"
        Me.gccStockCode.MinWidth = 21
        Me.gccStockCode.Name = "gccStockCode"
        Me.gccStockCode.Visible = True
        Me.gccStockCode.VisibleIndex = 0
        Me.gccStockCode.Width = 80
        '
        'gccFundCode
        '
        Me.gccFundCode.Caption = "Fund Code"
        Me.gccFundCode.FieldName = "qFundCode"
        Me.gccFundCode.MinWidth = 21
        Me.gccFundCode.Name = "gccFundCode"
        Me.gccFundCode.Visible = True
        Me.gccFundCode.VisibleIndex = 1
        Me.gccFundCode.Width = 80
        '
        'gccFundPrefixMap
        '
        Me.gccFundPrefixMap.Caption = "Fund Prefix Map"
        Me.gccFundPrefixMap.FieldName = "FundPrefixMap"
        Me.gccFundPrefixMap.MinWidth = 21
        Me.gccFundPrefixMap.Name = "gccFundPrefixMap"
        Me.gccFundPrefixMap.Visible = True
        Me.gccFundPrefixMap.VisibleIndex = 2
        Me.gccFundPrefixMap.Width = 80
        '
        'gccFundName
        '
        Me.gccFundName.Caption = "Fund Name"
        Me.gccFundName.FieldName = "FundName"
        Me.gccFundName.MinWidth = 21
        Me.gccFundName.Name = "gccFundName"
        Me.gccFundName.Visible = True
        Me.gccFundName.VisibleIndex = 3
        Me.gccFundName.Width = 80
        '
        'gccAgentCode
        '
        Me.gccAgentCode.Caption = "Agent Code"
        Me.gccAgentCode.FieldName = "AgentCode"
        Me.gccAgentCode.MinWidth = 21
        Me.gccAgentCode.Name = "gccAgentCode"
        Me.gccAgentCode.Visible = True
        Me.gccAgentCode.VisibleIndex = 4
        Me.gccAgentCode.Width = 80
        '
        'gccUnit
        '
        Me.gccUnit.Caption = "Units"
        Me.gccUnit.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccUnit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccUnit.FieldName = "UnitFaceValue"
        Me.gccUnit.MinWidth = 21
        Me.gccUnit.Name = "gccUnit"
        Me.gccUnit.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "UnitFaceValue", "{0:n2}")})
        Me.gccUnit.Visible = True
        Me.gccUnit.VisibleIndex = 5
        Me.gccUnit.Width = 80
        '
        'gccDistMethod
        '
        Me.gccDistMethod.Caption = "Dist. Method *"
        Me.gccDistMethod.FieldName = "DistMethod"
        Me.gccDistMethod.MinWidth = 21
        Me.gccDistMethod.Name = "gccDistMethod"
        Me.gccDistMethod.Visible = True
        Me.gccDistMethod.VisibleIndex = 6
        Me.gccDistMethod.Width = 80
        '
        'gccWTHTaxFlag
        '
        Me.gccWTHTaxFlag.Caption = "WTH Tax Flag ^"
        Me.gccWTHTaxFlag.FieldName = "DistWTHTaxFlag"
        Me.gccWTHTaxFlag.Name = "gccWTHTaxFlag"
        Me.gccWTHTaxFlag.Visible = True
        Me.gccWTHTaxFlag.VisibleIndex = 7
        Me.gccWTHTaxFlag.Width = 64
        '
        'gccGrossProceed
        '
        Me.gccGrossProceed.Caption = "Gross Proceed"
        Me.gccGrossProceed.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccGrossProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccGrossProceed.FieldName = "GrossProceed"
        Me.gccGrossProceed.Name = "gccGrossProceed"
        Me.gccGrossProceed.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "GrossProceed", "{0:n2}")})
        Me.gccGrossProceed.Visible = True
        Me.gccGrossProceed.VisibleIndex = 8
        '
        'gccWTHTax
        '
        Me.gccWTHTax.Caption = "WTH Tax"
        Me.gccWTHTax.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccWTHTax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccWTHTax.FieldName = "WTHTax"
        Me.gccWTHTax.Name = "gccWTHTax"
        Me.gccWTHTax.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "WTHTax", "{0:n2}")})
        Me.gccWTHTax.Visible = True
        Me.gccWTHTax.VisibleIndex = 9
        '
        'gccLocTax
        '
        Me.gccLocTax.Caption = "Local Tax"
        Me.gccLocTax.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccLocTax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccLocTax.FieldName = "LocTax"
        Me.gccLocTax.Name = "gccLocTax"
        Me.gccLocTax.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "LocTax", "{0:n2}")})
        Me.gccLocTax.Visible = True
        Me.gccLocTax.VisibleIndex = 10
        '
        'gccForTax
        '
        Me.gccForTax.Caption = "Foreign Tax"
        Me.gccForTax.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccForTax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccForTax.FieldName = "ForTax"
        Me.gccForTax.Name = "gccForTax"
        Me.gccForTax.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ForTax", "{0:n2}")})
        Me.gccForTax.Visible = True
        Me.gccForTax.VisibleIndex = 11
        '
        'gccNetProceed
        '
        Me.gccNetProceed.Caption = "Net Proceed"
        Me.gccNetProceed.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccNetProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccNetProceed.FieldName = "NetProceed"
        Me.gccNetProceed.Name = "gccNetProceed"
        Me.gccNetProceed.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "NetProceed", "{0:n2}")})
        Me.gccNetProceed.Visible = True
        Me.gccNetProceed.VisibleIndex = 12
        '
        'gccNonAllowExp
        '
        Me.gccNonAllowExp.Caption = "Non-allowable Exp."
        Me.gccNonAllowExp.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccNonAllowExp.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccNonAllowExp.FieldName = "NonAllowExp"
        Me.gccNonAllowExp.Name = "gccNonAllowExp"
        Me.gccNonAllowExp.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "NonAllowExp", "{0:n2}")})
        Me.gccNonAllowExp.Visible = True
        Me.gccNonAllowExp.VisibleIndex = 13
        '
        'gccDistPerUnit
        '
        Me.gccDistPerUnit.Caption = "Distribution Per Unit"
        Me.gccDistPerUnit.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccDistPerUnit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccDistPerUnit.FieldName = "DistPerUnit"
        Me.gccDistPerUnit.Name = "gccDistPerUnit"
        Me.gccDistPerUnit.Visible = True
        Me.gccDistPerUnit.VisibleIndex = 14
        '
        'gccDE
        '
        Me.gccDE.Caption = "Dividend Equalization"
        Me.gccDE.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccDE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccDE.FieldName = "DividendEqualization"
        Me.gccDE.Name = "gccDE"
        Me.gccDE.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "DividendEqualization", "{0:n2}")})
        Me.gccDE.Visible = True
        Me.gccDE.VisibleIndex = 15
        '
        'gccTaxableInc
        '
        Me.gccTaxableInc.Caption = "Taxable Income"
        Me.gccTaxableInc.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccTaxableInc.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccTaxableInc.FieldName = "TaxableInc"
        Me.gccTaxableInc.Name = "gccTaxableInc"
        Me.gccTaxableInc.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TaxableInc", "{0:n2}")})
        Me.gccTaxableInc.Visible = True
        Me.gccTaxableInc.VisibleIndex = 16
        '
        'gccNonTaxableInc
        '
        Me.gccNonTaxableInc.Caption = "Non-taxable Income"
        Me.gccNonTaxableInc.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccNonTaxableInc.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccNonTaxableInc.FieldName = "NonTaxableInc"
        Me.gccNonTaxableInc.Name = "gccNonTaxableInc"
        Me.gccNonTaxableInc.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "NonTaxableInc", "{0:n2}")})
        Me.gccNonTaxableInc.Visible = True
        Me.gccNonTaxableInc.VisibleIndex = 17
        '
        'gccTranUnit
        '
        Me.gccTranUnit.Caption = "Reinvest Unit"
        Me.gccTranUnit.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccTranUnit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccTranUnit.FieldName = "TranUnit"
        Me.gccTranUnit.Name = "gccTranUnit"
        Me.gccTranUnit.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TranUnit", "{0:n2}")})
        Me.gccTranUnit.Visible = True
        Me.gccTranUnit.VisibleIndex = 18
        '
        'gccNewUnitPrice
        '
        Me.gccNewUnitPrice.Caption = "New Unit Price"
        Me.gccNewUnitPrice.DisplayFormat.FormatString = "#,##0.0000;(#,##0.0000);0.0000"
        Me.gccNewUnitPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccNewUnitPrice.FieldName = "NewUnitPrice"
        Me.gccNewUnitPrice.Name = "gccNewUnitPrice"
        Me.gccNewUnitPrice.Visible = True
        Me.gccNewUnitPrice.VisibleIndex = 19
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(550, 13)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(78, 13)
        Me.LabelControl2.TabIndex = 40
        Me.LabelControl2.Text = "Distribution No.:"
        '
        'lblDistNo
        '
        Me.lblDistNo.Appearance.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblDistNo.Appearance.Options.UseForeColor = True
        Me.lblDistNo.Location = New System.Drawing.Point(643, 13)
        Me.lblDistNo.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.lblDistNo.Name = "lblDistNo"
        Me.lblDistNo.Size = New System.Drawing.Size(41, 13)
        Me.lblDistNo.TabIndex = 39
        Me.lblDistNo.Text = "lblDistNo"
        '
        'lblExDate
        '
        Me.lblExDate.Appearance.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblExDate.Appearance.Options.UseForeColor = True
        Me.lblExDate.Location = New System.Drawing.Point(378, 31)
        Me.lblExDate.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.lblExDate.Name = "lblExDate"
        Me.lblExDate.Size = New System.Drawing.Size(45, 13)
        Me.lblExDate.TabIndex = 38
        Me.lblExDate.Text = "lblExDate"
        '
        'lblEntitlementDate
        '
        Me.lblEntitlementDate.Appearance.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblEntitlementDate.Appearance.Options.UseForeColor = True
        Me.lblEntitlementDate.Location = New System.Drawing.Point(378, 13)
        Me.lblEntitlementDate.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.lblEntitlementDate.Name = "lblEntitlementDate"
        Me.lblEntitlementDate.Size = New System.Drawing.Size(87, 13)
        Me.lblEntitlementDate.TabIndex = 37
        Me.lblEntitlementDate.Text = "lblEntitlementDate"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(19, 49)
        Me.LabelControl8.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl8.TabIndex = 36
        Me.LabelControl8.Text = "Stock Name:"
        '
        'lblStockName
        '
        Me.lblStockName.Appearance.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblStockName.Appearance.Options.UseForeColor = True
        Me.lblStockName.Location = New System.Drawing.Point(106, 49)
        Me.lblStockName.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.lblStockName.Name = "lblStockName"
        Me.lblStockName.Size = New System.Drawing.Size(63, 13)
        Me.lblStockName.TabIndex = 35
        Me.lblStockName.Text = "lblStockName"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(280, 31)
        Me.LabelControl6.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(42, 13)
        Me.LabelControl6.TabIndex = 34
        Me.LabelControl6.Text = "Ex Date:"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(280, 13)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(84, 13)
        Me.LabelControl5.TabIndex = 33
        Me.LabelControl5.Text = "Entitlement Date:"
        '
        'lblStockCode
        '
        Me.lblStockCode.Appearance.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblStockCode.Appearance.Options.UseForeColor = True
        Me.lblStockCode.Location = New System.Drawing.Point(106, 31)
        Me.lblStockCode.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.lblStockCode.Name = "lblStockCode"
        Me.lblStockCode.Size = New System.Drawing.Size(61, 13)
        Me.lblStockCode.TabIndex = 32
        Me.lblStockCode.Text = "lblStockCode"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.ForeColor = System.Drawing.Color.SteelBlue
        Me.LabelControl7.Appearance.Options.UseForeColor = True
        Me.LabelControl7.Location = New System.Drawing.Point(10, 27)
        Me.LabelControl7.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(256, 13)
        Me.LabelControl7.TabIndex = 42
        Me.LabelControl7.Text = "^ Withholding Tax Flag: 0 - Non-Taxable; 1 - Taxable"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.LabelControl4)
        Me.PanelControl2.Controls.Add(Me.LabelControl7)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(2, 295)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(2)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1014, 44)
        Me.PanelControl2.TabIndex = 44
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.ForeColor = System.Drawing.Color.SteelBlue
        Me.LabelControl4.Appearance.Options.UseForeColor = True
        Me.LabelControl4.Location = New System.Drawing.Point(10, 11)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(240, 13)
        Me.LabelControl4.TabIndex = 41
        Me.LabelControl4.Text = "* Distribution Method: R - Reinvestment; C - Cash"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(19, 13)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl1.TabIndex = 29
        Me.LabelControl1.Text = "Event ID:"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.gcHolDetails)
        Me.GroupControl1.Controls.Add(Me.PanelControl2)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 81)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1018, 341)
        Me.GroupControl1.TabIndex = 2
        Me.GroupControl1.Text = "Holding Details"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.lblAccDate)
        Me.PanelControl1.Controls.Add(Me.LabelControl9)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.lblDistNo)
        Me.PanelControl1.Controls.Add(Me.lblExDate)
        Me.PanelControl1.Controls.Add(Me.lblEntitlementDate)
        Me.PanelControl1.Controls.Add(Me.LabelControl8)
        Me.PanelControl1.Controls.Add(Me.lblStockName)
        Me.PanelControl1.Controls.Add(Me.LabelControl6)
        Me.PanelControl1.Controls.Add(Me.LabelControl5)
        Me.PanelControl1.Controls.Add(Me.lblStockCode)
        Me.PanelControl1.Controls.Add(Me.LabelControl3)
        Me.PanelControl1.Controls.Add(Me.lblEventID)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.btnExcel)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1018, 81)
        Me.PanelControl1.TabIndex = 3
        '
        'lblAccDate
        '
        Me.lblAccDate.Appearance.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblAccDate.Appearance.Options.UseForeColor = True
        Me.lblAccDate.Location = New System.Drawing.Point(378, 49)
        Me.lblAccDate.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.lblAccDate.Name = "lblAccDate"
        Me.lblAccDate.Size = New System.Drawing.Size(50, 13)
        Me.lblAccDate.TabIndex = 42
        Me.lblAccDate.Text = "lblAccDate"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(280, 50)
        Me.LabelControl9.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(47, 13)
        Me.LabelControl9.TabIndex = 41
        Me.LabelControl9.Text = "Acc Date:"
        '
        'FormUTFIncomeDistCumUnits
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1018, 422)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "FormUTFIncomeDistCumUnits"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormUTFIncomeDistCumUnits"
        CType(Me.gcHolDetails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvHolDetails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblEventID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnExcel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gcHolDetails As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvHolDetails As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFundPrefixMap As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFundName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAgentCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccUnit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccDistMethod As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccWTHTaxFlag As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDistNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblExDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblEntitlementDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblStockName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gccGrossProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccWTHTax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccLocTax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccForTax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccNetProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccNonAllowExp As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccDistPerUnit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccDE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccTaxableInc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccNonTaxableInc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccTranUnit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccNewUnitPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblAccDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
End Class
