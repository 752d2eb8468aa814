<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRPSettForexTran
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
        Me.pRsOrderBanner = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LbSubTitle = New System.Windows.Forms.Label()
        Me.LbTitle = New System.Windows.Forms.Label()
        Me.gcForexTrn = New DevExpress.XtraGrid.GridControl()
        Me.gcForexTrnView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccSelect = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.gccStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSettDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStockCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCurrencyPair = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSettCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCmbSettCurrency = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.gccExchangeRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.gccSettleAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.gccCmbFundCode = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemSearchLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit()
        Me.RepositoryItemSearchLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.chkForexAll = New DevExpress.XtraEditors.CheckEdit()
        Me.pRsOrderBanner.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcForexTrn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcForexTrnView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccCmbSettCurrency, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccCmbFundCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSearchLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSearchLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkForexAll.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pRsOrderBanner
        '
        Me.pRsOrderBanner.BackColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(132, Byte), Integer), CType(CType(195, Byte), Integer))
        Me.pRsOrderBanner.Controls.Add(Me.PictureBox1)
        Me.pRsOrderBanner.Controls.Add(Me.LbSubTitle)
        Me.pRsOrderBanner.Controls.Add(Me.LbTitle)
        Me.pRsOrderBanner.Dock = System.Windows.Forms.DockStyle.Top
        Me.pRsOrderBanner.Location = New System.Drawing.Point(0, 0)
        Me.pRsOrderBanner.Margin = New System.Windows.Forms.Padding(0)
        Me.pRsOrderBanner.Name = "pRsOrderBanner"
        Me.pRsOrderBanner.Size = New System.Drawing.Size(1202, 69)
        Me.pRsOrderBanner.TabIndex = 50
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox1.Image = My.Resources.Resources.Fendaren_Logo
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(286, 69)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'LbSubTitle
        '
        Me.LbSubTitle.AutoSize = True
        Me.LbSubTitle.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LbSubTitle.ForeColor = System.Drawing.Color.White
        Me.LbSubTitle.Location = New System.Drawing.Point(294, 34)
        Me.LbSubTitle.Name = "LbSubTitle"
        Me.LbSubTitle.Size = New System.Drawing.Size(87, 21)
        Me.LbSubTitle.TabIndex = 1
        Me.LbSubTitle.Text = "LbSubTitle"
        '
        'LbTitle
        '
        Me.LbTitle.AutoSize = True
        Me.LbTitle.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LbTitle.ForeColor = System.Drawing.Color.White
        Me.LbTitle.Location = New System.Drawing.Point(293, 11)
        Me.LbTitle.Name = "LbTitle"
        Me.LbTitle.Size = New System.Drawing.Size(78, 24)
        Me.LbTitle.TabIndex = 0
        Me.LbTitle.Text = "LbTitle"
        '
        'gcForexTrn
        '
        Me.gcForexTrn.Dock = System.Windows.Forms.DockStyle.Top
        Me.gcForexTrn.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcForexTrn.Location = New System.Drawing.Point(0, 69)
        Me.gcForexTrn.MainView = Me.gcForexTrnView
        Me.gcForexTrn.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcForexTrn.Name = "gcForexTrn"
        Me.gcForexTrn.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.gccCmbFundCode, Me.RepositoryItemSearchLookUpEdit1, Me.gccCmbSettCurrency, Me.RepositoryItemCheckEdit1, Me.RepositoryItemCalcEdit1, Me.RepositoryItemCalcEdit2})
        Me.gcForexTrn.Size = New System.Drawing.Size(1202, 460)
        Me.gcForexTrn.TabIndex = 51
        Me.gcForexTrn.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gcForexTrnView, Me.GridView1})
        '
        'gcForexTrnView
        '
        Me.gcForexTrnView.Appearance.TopNewRow.BackColor = System.Drawing.Color.Silver
        Me.gcForexTrnView.Appearance.TopNewRow.Options.UseBackColor = True
        Me.gcForexTrnView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gcForexTrnView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccSelect, Me.gccStockCode, Me.gccFundCode, Me.gccSettDate, Me.gccProceed, Me.gccStockCurrency, Me.gccCurrencyPair, Me.gccSettCurrency, Me.gccExchangeRate, Me.gccSettleAmt})
        Me.gcForexTrnView.DetailHeight = 431
        Me.gcForexTrnView.GridControl = Me.gcForexTrn
        Me.gcForexTrnView.IndicatorWidth = 35
        Me.gcForexTrnView.Name = "gcForexTrnView"
        Me.gcForexTrnView.OptionsCustomization.AllowGroup = False
        Me.gcForexTrnView.OptionsPrint.ExpandAllDetails = True
        Me.gcForexTrnView.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gcForexTrnView.OptionsView.ColumnAutoWidth = False
        Me.gcForexTrnView.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button
        Me.gcForexTrnView.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        Me.gcForexTrnView.OptionsView.ShowFooter = True
        Me.gcForexTrnView.OptionsView.ShowGroupPanel = False
        '
        'gccSelect
        '
        Me.gccSelect.Caption = "Select"
        Me.gccSelect.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.gccSelect.FieldName = "SelectionFX"
        Me.gccSelect.MinWidth = 23
        Me.gccSelect.Name = "gccSelect"
        Me.gccSelect.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.gccSelect.Visible = True
        Me.gccSelect.VisibleIndex = 0
        Me.gccSelect.Width = 72
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'gccStockCode
        '
        Me.gccStockCode.Caption = "Stock Code"
        Me.gccStockCode.FieldName = "qStockCode"
        Me.gccStockCode.MinWidth = 23
        Me.gccStockCode.Name = "gccStockCode"
        Me.gccStockCode.OptionsColumn.AllowEdit = False
        Me.gccStockCode.Tag = ""
        Me.gccStockCode.Visible = True
        Me.gccStockCode.VisibleIndex = 1
        Me.gccStockCode.Width = 86
        '
        'gccFundCode
        '
        Me.gccFundCode.Caption = "gccFundCode"
        Me.gccFundCode.FieldName = "qFundCode"
        Me.gccFundCode.MinWidth = 23
        Me.gccFundCode.Name = "gccFundCode"
        Me.gccFundCode.OptionsColumn.AllowEdit = False
        Me.gccFundCode.Visible = True
        Me.gccFundCode.VisibleIndex = 2
        Me.gccFundCode.Width = 72
        '
        'gccSettDate
        '
        Me.gccSettDate.Caption = "Settle Date"
        Me.gccSettDate.FieldName = "PayDate"
        Me.gccSettDate.MinWidth = 23
        Me.gccSettDate.Name = "gccSettDate"
        Me.gccSettDate.OptionsColumn.AllowEdit = False
        Me.gccSettDate.Visible = True
        Me.gccSettDate.VisibleIndex = 3
        Me.gccSettDate.Width = 78
        '
        'gccProceed
        '
        Me.gccProceed.Caption = "SCNetProceed"
        Me.gccProceed.DisplayFormat.FormatString = "{0:n}"
        Me.gccProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccProceed.FieldName = "SCNetProceed2"
        Me.gccProceed.MinWidth = 23
        Me.gccProceed.Name = "gccProceed"
        Me.gccProceed.OptionsColumn.AllowEdit = False
        Me.gccProceed.OptionsColumn.ReadOnly = True
        Me.gccProceed.Visible = True
        Me.gccProceed.VisibleIndex = 4
        Me.gccProceed.Width = 117
        '
        'gccStockCurrency
        '
        Me.gccStockCurrency.Caption = "Tran. Currency"
        Me.gccStockCurrency.FieldName = "SettCurrency"
        Me.gccStockCurrency.MinWidth = 23
        Me.gccStockCurrency.Name = "gccStockCurrency"
        Me.gccStockCurrency.OptionsColumn.AllowEdit = False
        Me.gccStockCurrency.Visible = True
        Me.gccStockCurrency.VisibleIndex = 6
        Me.gccStockCurrency.Width = 72
        '
        'gccCurrencyPair
        '
        Me.gccCurrencyPair.Caption = "CurrencyPair"
        Me.gccCurrencyPair.FieldName = "CurrencyPair"
        Me.gccCurrencyPair.MinWidth = 23
        Me.gccCurrencyPair.Name = "gccCurrencyPair"
        Me.gccCurrencyPair.OptionsColumn.AllowEdit = False
        Me.gccCurrencyPair.Visible = True
        Me.gccCurrencyPair.VisibleIndex = 5
        Me.gccCurrencyPair.Width = 72
        '
        'gccSettCurrency
        '
        Me.gccSettCurrency.Caption = "Settle Currency"
        Me.gccSettCurrency.ColumnEdit = Me.gccCmbSettCurrency
        Me.gccSettCurrency.FieldName = "FXSettCurrency"
        Me.gccSettCurrency.MinWidth = 23
        Me.gccSettCurrency.Name = "gccSettCurrency"
        Me.gccSettCurrency.OptionsColumn.AllowEdit = False
        Me.gccSettCurrency.Visible = True
        Me.gccSettCurrency.VisibleIndex = 8
        Me.gccSettCurrency.Width = 50
        '
        'gccCmbSettCurrency
        '
        Me.gccCmbSettCurrency.AutoHeight = False
        Me.gccCmbSettCurrency.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gccCmbSettCurrency.Name = "gccCmbSettCurrency"
        '
        'gccExchangeRate
        '
        Me.gccExchangeRate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccExchangeRate.AppearanceCell.Options.UseBackColor = True
        Me.gccExchangeRate.Caption = "ExchangeRate"
        Me.gccExchangeRate.ColumnEdit = Me.RepositoryItemCalcEdit1
        Me.gccExchangeRate.DisplayFormat.FormatString = "f8"
        Me.gccExchangeRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccExchangeRate.FieldName = "ExchangeRate"
        Me.gccExchangeRate.MinWidth = 23
        Me.gccExchangeRate.Name = "gccExchangeRate"
        Me.gccExchangeRate.Visible = True
        Me.gccExchangeRate.VisibleIndex = 7
        Me.gccExchangeRate.Width = 72
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'gccSettleAmt
        '
        Me.gccSettleAmt.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccSettleAmt.AppearanceCell.Options.UseBackColor = True
        Me.gccSettleAmt.Caption = "Settle Amount"
        Me.gccSettleAmt.ColumnEdit = Me.RepositoryItemCalcEdit2
        Me.gccSettleAmt.DisplayFormat.FormatString = "{0:n}"
        Me.gccSettleAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccSettleAmt.FieldName = "SettleAmt"
        Me.gccSettleAmt.MinWidth = 23
        Me.gccSettleAmt.Name = "gccSettleAmt"
        Me.gccSettleAmt.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "SettleAmt", "Total = {0:N2}")})
        Me.gccSettleAmt.Visible = True
        Me.gccSettleAmt.VisibleIndex = 9
        Me.gccSettleAmt.Width = 98
        '
        'RepositoryItemCalcEdit2
        '
        Me.RepositoryItemCalcEdit2.AutoHeight = False
        Me.RepositoryItemCalcEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit2.Name = "RepositoryItemCalcEdit2"
        '
        'gccCmbFundCode
        '
        Me.gccCmbFundCode.AutoHeight = False
        Me.gccCmbFundCode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.gccCmbFundCode.Name = "gccCmbFundCode"
        Me.gccCmbFundCode.NullText = ""
        Me.gccCmbFundCode.PopupFormMinSize = New System.Drawing.Size(268, 98)
        '
        'RepositoryItemSearchLookUpEdit1
        '
        Me.RepositoryItemSearchLookUpEdit1.AutoHeight = False
        Me.RepositoryItemSearchLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemSearchLookUpEdit1.Name = "RepositoryItemSearchLookUpEdit1"
        Me.RepositoryItemSearchLookUpEdit1.PopupView = Me.RepositoryItemSearchLookUpEdit1View
        '
        'RepositoryItemSearchLookUpEdit1View
        '
        Me.RepositoryItemSearchLookUpEdit1View.DetailHeight = 431
        Me.RepositoryItemSearchLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.RepositoryItemSearchLookUpEdit1View.Name = "RepositoryItemSearchLookUpEdit1View"
        Me.RepositoryItemSearchLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RepositoryItemSearchLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'GridView1
        '
        Me.GridView1.Appearance.TopNewRow.BackColor = System.Drawing.Color.Silver
        Me.GridView1.Appearance.TopNewRow.Options.UseBackColor = True
        Me.GridView1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8})
        Me.GridView1.DetailHeight = 431
        Me.GridView1.GridControl = Me.gcForexTrn
        Me.GridView1.IndicatorWidth = 35
        Me.GridView1.Name = "GridView1"
        Me.GridView1.NewItemRowText = "Press insert button to insert new row"
        Me.GridView1.OptionsCustomization.AllowGroup = False
        Me.GridView1.OptionsPrint.ExpandAllDetails = True
        Me.GridView1.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button
        Me.GridView1.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridColumn1.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn1.Caption = "Fund Code"
        Me.GridColumn1.FieldName = "qFundCode"
        Me.GridColumn1.MinWidth = 23
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 134
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Holding"
        Me.GridColumn2.FieldName = "Holding"
        Me.GridColumn2.MinWidth = 23
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.OptionsColumn.ReadOnly = True
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 87
        '
        'GridColumn3
        '
        Me.GridColumn3.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridColumn3.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn3.Caption = "Unit Face Value"
        Me.GridColumn3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn3.FieldName = "AllocateUnit"
        Me.GridColumn3.MinWidth = 23
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.ToolTip = "Key in the Unit for this transaction"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        Me.GridColumn3.Width = 94
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Proceed"
        Me.GridColumn4.FieldName = "Proceed"
        Me.GridColumn4.MinWidth = 23
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.OptionsColumn.ReadOnly = True
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        Me.GridColumn4.Width = 84
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Market Value"
        Me.GridColumn5.FieldName = "MarketValue"
        Me.GridColumn5.MinWidth = 23
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.OptionsColumn.ReadOnly = True
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 4
        Me.GridColumn5.Width = 65
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Accrued Interest"
        Me.GridColumn6.FieldName = "AccruedInt"
        Me.GridColumn6.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.GridColumn6.MinWidth = 23
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.OptionsColumn.ReadOnly = True
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 5
        Me.GridColumn6.Width = 103
        '
        'GridColumn7
        '
        Me.GridColumn7.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridColumn7.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn7.AppearanceHeader.BackColor = System.Drawing.Color.Red
        Me.GridColumn7.AppearanceHeader.Options.UseBackColor = True
        Me.GridColumn7.Caption = "Adjustment"
        Me.GridColumn7.FieldName = "Adjustment"
        Me.GridColumn7.MinWidth = 23
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.ToolTip = "Key in an amount to adjust this transaction"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 6
        Me.GridColumn7.Width = 70
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "NAV"
        Me.GridColumn8.FieldName = "NAV"
        Me.GridColumn8.MinWidth = 23
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.AllowEdit = False
        Me.GridColumn8.OptionsColumn.ReadOnly = True
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 7
        Me.GridColumn8.Width = 82
        '
        'btnCancel
        '
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnCancel.ImageOptions.Image = My.Resources.Resources.Cancel
        Me.btnCancel.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnCancel.Location = New System.Drawing.Point(1098, 529)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(104, 81)
        Me.btnCancel.TabIndex = 55
        Me.btnCancel.Text = "btnCancel"
        '
        'btnSave
        '
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.ImageOptions.Image = My.Resources.Resources.Edit
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSave.Location = New System.Drawing.Point(994, 529)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(104, 81)
        Me.btnSave.TabIndex = 56
        Me.btnSave.Text = "btnSave"
        '
        'chkForexAll
        '
        Me.chkForexAll.Location = New System.Drawing.Point(15, 538)
        Me.chkForexAll.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkForexAll.Name = "chkForexAll"
        Me.chkForexAll.Properties.Caption = "CheckEdit1"
        Me.chkForexAll.Size = New System.Drawing.Size(87, 21)
        Me.chkForexAll.TabIndex = 57
        '
        'FormRPSettForexTran
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1202, 610)
        Me.Controls.Add(Me.chkForexAll)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.gcForexTrn)
        Me.Controls.Add(Me.pRsOrderBanner)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "FormRPSettForexTran"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormRPSettForexTran"
        Me.pRsOrderBanner.ResumeLayout(False)
        Me.pRsOrderBanner.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcForexTrn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcForexTrnView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccCmbSettCurrency, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccCmbFundCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSearchLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSearchLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkForexAll.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pRsOrderBanner As Panel
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents LbSubTitle As Label
    Friend WithEvents LbTitle As Label
    Friend WithEvents gcForexTrn As DevExpress.XtraGrid.GridControl
    Friend WithEvents gcForexTrnView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccSettDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCmbFundCode As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gccExchangeRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccSettCurrency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccSettleAmt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccSelect As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCmbSettCurrency As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents RepositoryItemSearchLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit
    Friend WithEvents RepositoryItemSearchLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents gccStockCurrency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCurrencyPair As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkForexAll As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents gccFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
End Class
