Partial Class UcRCCashProposedDeal
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRCCashProposedDeal))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.GvSelection = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvFund = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvPrinciple = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvProfit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvInjectionWithdrawal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvTotalPlacement = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvTenor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvInterestDue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvPlacementType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvFinancialInstitution = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvMaturityDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvFIDealer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvBankAcc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvPaymentEntity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn26 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvValueDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvAdjustment = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvRemark = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvRolloverFlag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvAccruedValuation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MoneyMarketProposeTrn = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnBatchUpload = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEdit = New DevExpress.XtraEditors.SimpleButton()
        Me.btnUpload = New DevExpress.XtraEditors.SimpleButton()
        Me.btnLoadAll = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNew = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.dtValueDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblValueDate = New DevExpress.XtraEditors.LabelControl()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.chkSelectAll = New DevExpress.XtraEditors.CheckEdit()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblCurrency = New DevExpress.XtraEditors.LabelControl()
        Me.cmbCurrencyCode = New FendarenControls.FendarenLookUpEdit()
        Me.GvCurrencyCode = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MoneyMarketProposeTrn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MoneyMarketProposeTrn.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.dtValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtValueDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.chkSelectAll.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.cmbCurrencyCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GvSelection
        '
        Me.GvSelection.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvSelection.AppearanceHeader.Options.UseFont = True
        Me.GvSelection.Caption = "GvSelection"
        Me.GvSelection.FieldName = "Selection"
        Me.GvSelection.MinWidth = 70
        Me.GvSelection.Name = "GvSelection"
        Me.GvSelection.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvSelection.OptionsColumn.FixedWidth = True
        Me.GvSelection.OptionsFilter.AllowAutoFilter = False
        Me.GvSelection.OptionsFilter.AllowFilter = False
        Me.GvSelection.OptionsFilter.ImmediateUpdateAutoFilter = False
        Me.GvSelection.Visible = True
        Me.GvSelection.VisibleIndex = 0
        Me.GvSelection.Width = 70
        '
        'GvFund
        '
        Me.GvFund.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvFund.AppearanceHeader.Options.UseFont = True
        Me.GvFund.Caption = "GvFund"
        Me.GvFund.FieldName = "qFundCode"
        Me.GvFund.MinWidth = 100
        Me.GvFund.Name = "GvFund"
        Me.GvFund.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GvFund.OptionsColumn.FixedWidth = True
        Me.GvFund.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        Me.GvFund.Visible = True
        Me.GvFund.VisibleIndex = 1
        Me.GvFund.Width = 150
        '
        'GvPrinciple
        '
        Me.GvPrinciple.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvPrinciple.AppearanceHeader.Options.UseFont = True
        Me.GvPrinciple.Caption = "GvPrinciple"
        Me.GvPrinciple.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvPrinciple.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvPrinciple.FieldName = "UnitFaceValue"
        Me.GvPrinciple.MinWidth = 80
        Me.GvPrinciple.Name = "GvPrinciple"
        Me.GvPrinciple.OptionsColumn.AllowEdit = False
        Me.GvPrinciple.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvPrinciple.OptionsColumn.FixedWidth = True
        Me.GvPrinciple.Visible = True
        Me.GvPrinciple.VisibleIndex = 2
        Me.GvPrinciple.Width = 80
        '
        'GvProfit
        '
        Me.GvProfit.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvProfit.AppearanceHeader.Options.UseFont = True
        Me.GvProfit.Caption = "GvProfit"
        Me.GvProfit.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvProfit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvProfit.FieldName = "LastProfit"
        Me.GvProfit.MinWidth = 60
        Me.GvProfit.Name = "GvProfit"
        Me.GvProfit.OptionsColumn.AllowEdit = False
        Me.GvProfit.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvProfit.OptionsColumn.FixedWidth = True
        Me.GvProfit.Visible = True
        Me.GvProfit.VisibleIndex = 3
        Me.GvProfit.Width = 60
        '
        'GvInjectionWithdrawal
        '
        Me.GvInjectionWithdrawal.AppearanceCell.BackColor = System.Drawing.Color.LightYellow
        Me.GvInjectionWithdrawal.AppearanceCell.Options.UseBackColor = True
        Me.GvInjectionWithdrawal.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvInjectionWithdrawal.AppearanceHeader.Options.UseFont = True
        Me.GvInjectionWithdrawal.Caption = "GvInjectionWithdrawal"
        Me.GvInjectionWithdrawal.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvInjectionWithdrawal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvInjectionWithdrawal.FieldName = "Injection"
        Me.GvInjectionWithdrawal.MinWidth = 120
        Me.GvInjectionWithdrawal.Name = "GvInjectionWithdrawal"
        Me.GvInjectionWithdrawal.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvInjectionWithdrawal.OptionsColumn.FixedWidth = True
        Me.GvInjectionWithdrawal.Visible = True
        Me.GvInjectionWithdrawal.VisibleIndex = 5
        Me.GvInjectionWithdrawal.Width = 120
        '
        'GvTotalPlacement
        '
        Me.GvTotalPlacement.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvTotalPlacement.AppearanceHeader.Options.UseFont = True
        Me.GvTotalPlacement.Caption = "GvTotalPlacement"
        Me.GvTotalPlacement.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvTotalPlacement.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvTotalPlacement.FieldName = "Total"
        Me.GvTotalPlacement.MinWidth = 100
        Me.GvTotalPlacement.Name = "GvTotalPlacement"
        Me.GvTotalPlacement.OptionsColumn.AllowEdit = False
        Me.GvTotalPlacement.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvTotalPlacement.OptionsColumn.FixedWidth = True
        Me.GvTotalPlacement.Visible = True
        Me.GvTotalPlacement.VisibleIndex = 6
        Me.GvTotalPlacement.Width = 100
        '
        'GvRate
        '
        Me.GvRate.AppearanceCell.BackColor = System.Drawing.Color.LightYellow
        Me.GvRate.AppearanceCell.Options.UseBackColor = True
        Me.GvRate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvRate.AppearanceHeader.Options.UseFont = True
        Me.GvRate.Caption = "GvRate"
        Me.GvRate.FieldName = "Rate"
        Me.GvRate.MinWidth = 60
        Me.GvRate.Name = "GvRate"
        Me.GvRate.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvRate.OptionsColumn.FixedWidth = True
        Me.GvRate.Visible = True
        Me.GvRate.VisibleIndex = 7
        Me.GvRate.Width = 60
        '
        'GvTenor
        '
        Me.GvTenor.AppearanceCell.BackColor = System.Drawing.Color.LightYellow
        Me.GvTenor.AppearanceCell.Options.UseBackColor = True
        Me.GvTenor.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvTenor.AppearanceHeader.Options.UseFont = True
        Me.GvTenor.Caption = "GvTenor"
        Me.GvTenor.FieldName = "Tenure"
        Me.GvTenor.MinWidth = 75
        Me.GvTenor.Name = "GvTenor"
        Me.GvTenor.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvTenor.OptionsColumn.FixedWidth = True
        Me.GvTenor.Visible = True
        Me.GvTenor.VisibleIndex = 8
        '
        'GvInterestDue
        '
        Me.GvInterestDue.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvInterestDue.AppearanceHeader.Options.UseFont = True
        Me.GvInterestDue.Caption = "GvInterestDue"
        Me.GvInterestDue.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvInterestDue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvInterestDue.FieldName = "InterestDue"
        Me.GvInterestDue.Name = "GvInterestDue"
        Me.GvInterestDue.OptionsColumn.AllowEdit = False
        Me.GvInterestDue.OptionsColumn.FixedWidth = True
        Me.GvInterestDue.Visible = True
        Me.GvInterestDue.VisibleIndex = 9
        '
        'GvPlacementType
        '
        Me.GvPlacementType.AppearanceCell.BackColor = System.Drawing.Color.LightYellow
        Me.GvPlacementType.AppearanceCell.Options.UseBackColor = True
        Me.GvPlacementType.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvPlacementType.AppearanceHeader.Options.UseFont = True
        Me.GvPlacementType.Caption = "GvPlacementType"
        Me.GvPlacementType.FieldName = "CashType"
        Me.GvPlacementType.MinWidth = 100
        Me.GvPlacementType.Name = "GvPlacementType"
        Me.GvPlacementType.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvPlacementType.OptionsColumn.FixedWidth = True
        Me.GvPlacementType.Visible = True
        Me.GvPlacementType.VisibleIndex = 10
        Me.GvPlacementType.Width = 100
        '
        'GvFinancialInstitution
        '
        Me.GvFinancialInstitution.AppearanceCell.BackColor = System.Drawing.Color.LightYellow
        Me.GvFinancialInstitution.AppearanceCell.Options.UseBackColor = True
        Me.GvFinancialInstitution.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvFinancialInstitution.AppearanceHeader.Options.UseFont = True
        Me.GvFinancialInstitution.Caption = "GvFinancialInstitution"
        Me.GvFinancialInstitution.FieldName = "FinancialInstitution"
        Me.GvFinancialInstitution.FieldNameSortGroup = "FinancialInstitution"
        Me.GvFinancialInstitution.MinWidth = 120
        Me.GvFinancialInstitution.Name = "GvFinancialInstitution"
        Me.GvFinancialInstitution.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GvFinancialInstitution.OptionsColumn.FixedWidth = True
        Me.GvFinancialInstitution.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        Me.GvFinancialInstitution.Visible = True
        Me.GvFinancialInstitution.VisibleIndex = 12
        Me.GvFinancialInstitution.Width = 120
        '
        'GvTradeDate
        '
        Me.GvTradeDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvTradeDate.AppearanceHeader.Options.UseFont = True
        Me.GvTradeDate.Caption = "GvTradeDate"
        Me.GvTradeDate.FieldName = "DatePlaced"
        Me.GvTradeDate.MinWidth = 75
        Me.GvTradeDate.Name = "GvTradeDate"
        Me.GvTradeDate.OptionsColumn.AllowEdit = False
        Me.GvTradeDate.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvTradeDate.OptionsColumn.FixedWidth = True
        Me.GvTradeDate.Visible = True
        Me.GvTradeDate.VisibleIndex = 15
        '
        'GvMaturityDate
        '
        Me.GvMaturityDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvMaturityDate.AppearanceHeader.Options.UseFont = True
        Me.GvMaturityDate.Caption = "GvMaturityDate"
        Me.GvMaturityDate.FieldName = "MaturityDate"
        Me.GvMaturityDate.MinWidth = 75
        Me.GvMaturityDate.Name = "GvMaturityDate"
        Me.GvMaturityDate.OptionsColumn.AllowEdit = False
        Me.GvMaturityDate.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvMaturityDate.OptionsColumn.FixedWidth = True
        Me.GvMaturityDate.Visible = True
        Me.GvMaturityDate.VisibleIndex = 17
        '
        'GvFIDealer
        '
        Me.GvFIDealer.AppearanceCell.BackColor = System.Drawing.Color.LightYellow
        Me.GvFIDealer.AppearanceCell.Options.UseBackColor = True
        Me.GvFIDealer.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvFIDealer.AppearanceHeader.Options.UseFont = True
        Me.GvFIDealer.Caption = "GvFIDealer"
        Me.GvFIDealer.FieldName = "FIDealer"
        Me.GvFIDealer.MinWidth = 75
        Me.GvFIDealer.Name = "GvFIDealer"
        Me.GvFIDealer.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvFIDealer.OptionsColumn.FixedWidth = True
        Me.GvFIDealer.Visible = True
        Me.GvFIDealer.VisibleIndex = 13
        '
        'GvBankAcc
        '
        Me.GvBankAcc.AppearanceCell.BackColor = System.Drawing.Color.LightYellow
        Me.GvBankAcc.AppearanceCell.Options.UseBackColor = True
        Me.GvBankAcc.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvBankAcc.AppearanceHeader.Options.UseFont = True
        Me.GvBankAcc.Caption = "GvBankAcc"
        Me.GvBankAcc.FieldName = "qBankAccNo"
        Me.GvBankAcc.Name = "GvBankAcc"
        Me.GvBankAcc.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvBankAcc.Visible = True
        Me.GvBankAcc.VisibleIndex = 14
        '
        'GvPaymentEntity
        '
        Me.GvPaymentEntity.AppearanceCell.BackColor = System.Drawing.Color.LightYellow
        Me.GvPaymentEntity.AppearanceCell.Options.UseBackColor = True
        Me.GvPaymentEntity.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvPaymentEntity.AppearanceHeader.Options.UseFont = True
        Me.GvPaymentEntity.Caption = "GvPaymentEntity"
        Me.GvPaymentEntity.FieldName = "PaymentEntityLoc"
        Me.GvPaymentEntity.Name = "GvPaymentEntity"
        Me.GvPaymentEntity.Visible = True
        Me.GvPaymentEntity.VisibleIndex = 18
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "GridColumn17"
        Me.GridColumn17.FieldName = "qMasterID"
        Me.GridColumn17.Name = "GridColumn17"
        '
        'GridColumn18
        '
        Me.GridColumn18.Caption = "GridColumn18"
        Me.GridColumn18.FieldName = "qStockCode"
        Me.GridColumn18.Name = "GridColumn18"
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "GridColumn22"
        Me.GridColumn22.FieldName = "qTrnCode"
        Me.GridColumn22.Name = "GridColumn22"
        '
        'GridColumn26
        '
        Me.GridColumn26.Caption = "GridColumn26"
        Me.GridColumn26.FieldName = "ExchgRate"
        Me.GridColumn26.Name = "GridColumn26"
        '
        'GridColumn24
        '
        Me.GridColumn24.Caption = "GridColumn24"
        Me.GridColumn24.FieldName = "New"
        Me.GridColumn24.Name = "GridColumn24"
        '
        'GridView3
        '
        Me.GridView3.Appearance.Row.BackColor = System.Drawing.Color.PeachPuff
        Me.GridView3.Appearance.Row.Options.UseBackColor = True
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn14, Me.GridColumn15, Me.GridColumn16})
        Me.GridView3.GridControl = Me.GridControl1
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
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(2)
        Me.GridControl1.Location = New System.Drawing.Point(0, 99)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(1340, 463)
        Me.GridControl1.TabIndex = 18
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1, Me.GridView3})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvValueDate, Me.GvSelection, Me.GvFund, Me.GvPrinciple, Me.GvProfit, Me.GvAdjustment, Me.GvInjectionWithdrawal, Me.GvTotalPlacement, Me.GvRate, Me.GvTenor, Me.GvInterestDue, Me.GvPlacementType, Me.GvCurrencyCode, Me.GvFinancialInstitution, Me.GvTradeDate, Me.GvMaturityDate, Me.GvFIDealer, Me.GvBankAcc, Me.GvPaymentEntity, Me.GvRemark, Me.GridColumn17, Me.GridColumn18, Me.GridColumn22, Me.GridColumn26, Me.GridColumn24, Me.GridColumn1, Me.GvRolloverFlag, Me.GvAccruedValuation})
        StyleFormatCondition1.Appearance.BackColor = System.Drawing.Color.White
        StyleFormatCondition1.Appearance.Options.HighPriority = True
        StyleFormatCondition1.Appearance.Options.UseBackColor = True
        StyleFormatCondition1.Value1 = True
        Me.GridView1.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsDetail.SmartDetailExpandButtonMode = DevExpress.XtraGrid.Views.Grid.DetailExpandButtonMode.CheckAllDetails
        Me.GridView1.OptionsView.BestFitMaxRowCount = 1
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GvFinancialInstitution, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GvFund, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.GridView1.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        '
        'GvValueDate
        '
        Me.GvValueDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvValueDate.AppearanceHeader.Options.UseFont = True
        Me.GvValueDate.Caption = "GvValueDate"
        Me.GvValueDate.FieldName = "ValueDate"
        Me.GvValueDate.MinWidth = 70
        Me.GvValueDate.Name = "GvValueDate"
        Me.GvValueDate.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvValueDate.OptionsColumn.FixedWidth = True
        Me.GvValueDate.OptionsFilter.AllowAutoFilter = False
        Me.GvValueDate.OptionsFilter.AllowFilter = False
        Me.GvValueDate.OptionsFilter.ImmediateUpdateAutoFilter = False
        Me.GvValueDate.Visible = True
        Me.GvValueDate.VisibleIndex = 16
        Me.GvValueDate.Width = 70
        '
        'GvAdjustment
        '
        Me.GvAdjustment.AppearanceCell.BackColor = System.Drawing.Color.LightYellow
        Me.GvAdjustment.AppearanceCell.Options.UseBackColor = True
        Me.GvAdjustment.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvAdjustment.AppearanceHeader.Options.UseFont = True
        Me.GvAdjustment.Caption = "GvAdjustment"
        Me.GvAdjustment.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvAdjustment.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvAdjustment.FieldName = "TranIncomeAdj"
        Me.GvAdjustment.MinWidth = 75
        Me.GvAdjustment.Name = "GvAdjustment"
        Me.GvAdjustment.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvAdjustment.OptionsColumn.FixedWidth = True
        Me.GvAdjustment.Visible = True
        Me.GvAdjustment.VisibleIndex = 4
        '
        'GvRemark
        '
        Me.GvRemark.AppearanceCell.BackColor = System.Drawing.Color.LightYellow
        Me.GvRemark.AppearanceCell.Options.UseBackColor = True
        Me.GvRemark.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvRemark.AppearanceHeader.Options.UseFont = True
        Me.GvRemark.Caption = "GvRemark"
        Me.GvRemark.FieldName = "Remarks"
        Me.GvRemark.MinWidth = 100
        Me.GvRemark.Name = "GvRemark"
        Me.GvRemark.Visible = True
        Me.GvRemark.VisibleIndex = 19
        Me.GvRemark.Width = 100
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "GridColumn1"
        Me.GridColumn1.FieldName = "qEventTrxID"
        Me.GridColumn1.Name = "GridColumn1"
        '
        'GvRolloverFlag
        '
        Me.GvRolloverFlag.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvRolloverFlag.AppearanceCell.Options.UseBackColor = True
        Me.GvRolloverFlag.AppearanceCell.Options.UseTextOptions = True
        Me.GvRolloverFlag.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvRolloverFlag.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GvRolloverFlag.AppearanceHeader.Options.UseFont = True
        Me.GvRolloverFlag.Caption = "RolloverFlag"
        Me.GvRolloverFlag.FieldName = "RolloverFlag"
        Me.GvRolloverFlag.Name = "GvRolloverFlag"
        Me.GvRolloverFlag.Visible = True
        Me.GvRolloverFlag.VisibleIndex = 20
        '
        'GvAccruedValuation
        '
        Me.GvAccruedValuation.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvAccruedValuation.AppearanceCell.Options.UseBackColor = True
        Me.GvAccruedValuation.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GvAccruedValuation.AppearanceHeader.Options.UseFont = True
        Me.GvAccruedValuation.Caption = "GvAccruedValuation"
        Me.GvAccruedValuation.FieldName = "FoCshProposeAccruedValuation"
        Me.GvAccruedValuation.Name = "GvAccruedValuation"
        Me.GvAccruedValuation.Visible = True
        Me.GvAccruedValuation.VisibleIndex = 21
        '
        'MoneyMarketProposeTrn
        '
        Me.MoneyMarketProposeTrn.Controls.Add(Me.PanelControl1)
        Me.MoneyMarketProposeTrn.Dock = System.Windows.Forms.DockStyle.Top
        Me.MoneyMarketProposeTrn.Location = New System.Drawing.Point(0, 0)
        Me.MoneyMarketProposeTrn.Margin = New System.Windows.Forms.Padding(2)
        Me.MoneyMarketProposeTrn.Name = "MoneyMarketProposeTrn"
        Me.MoneyMarketProposeTrn.Size = New System.Drawing.Size(1340, 99)
        Me.MoneyMarketProposeTrn.TabIndex = 16
        Me.MoneyMarketProposeTrn.Text = "MoneyMarketProposeTrn"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.Panel2)
        Me.PanelControl1.Controls.Add(Me.PanelControl3)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(2, 23)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1336, 74)
        Me.PanelControl1.TabIndex = 67
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(294, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1042, 74)
        Me.Panel2.TabIndex = 69
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.btnBatchUpload)
        Me.Panel4.Controls.Add(Me.btnEdit)
        Me.Panel4.Controls.Add(Me.btnUpload)
        Me.Panel4.Controls.Add(Me.btnLoadAll)
        Me.Panel4.Controls.Add(Me.btnNew)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 9)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1042, 65)
        Me.Panel4.TabIndex = 70
        '
        'btnBatchUpload
        '
        Me.btnBatchUpload.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnBatchUpload.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnBatchUpload.ImageOptions.Image = CType(resources.GetObject("btnBatchUpload.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBatchUpload.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnBatchUpload.Location = New System.Drawing.Point(654, 0)
        Me.btnBatchUpload.Name = "btnBatchUpload"
        Me.btnBatchUpload.Size = New System.Drawing.Size(97, 65)
        Me.btnBatchUpload.TabIndex = 71
        Me.btnBatchUpload.Text = "btnBatchUpload"
        '
        'btnEdit
        '
        Me.btnEdit.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnEdit.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnEdit.ImageOptions.Image = My.Resources.Resources.Edit
        Me.btnEdit.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnEdit.Location = New System.Drawing.Point(751, 0)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(97, 65)
        Me.btnEdit.TabIndex = 70
        Me.btnEdit.Text = "btnEdit"
        '
        'btnUpload
        '
        Me.btnUpload.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnUpload.ImageOptions.Image = My.Resources.Resources.Save
        Me.btnUpload.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnUpload.Location = New System.Drawing.Point(848, 0)
        Me.btnUpload.Name = "btnUpload"
        Me.btnUpload.Size = New System.Drawing.Size(97, 65)
        Me.btnUpload.TabIndex = 66
        Me.btnUpload.Text = "btnUpload"
        Me.btnUpload.ToolTip = "Send transactions to server"
        Me.btnUpload.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'btnLoadAll
        '
        Me.btnLoadAll.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnLoadAll.ImageOptions.Image = My.Resources.Resources.Fendaren_Search
        Me.btnLoadAll.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnLoadAll.Location = New System.Drawing.Point(0, 0)
        Me.btnLoadAll.Name = "btnLoadAll"
        Me.btnLoadAll.Size = New System.Drawing.Size(97, 65)
        Me.btnLoadAll.TabIndex = 3
        Me.btnLoadAll.Text = "btnLoadAll"
        '
        'btnNew
        '
        Me.btnNew.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnNew.ImageOptions.Image = My.Resources.Resources.Add
        Me.btnNew.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnNew.Location = New System.Drawing.Point(945, 0)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(97, 65)
        Me.btnNew.TabIndex = 69
        Me.btnNew.Text = "btnNew"
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.dtValueDate)
        Me.PanelControl3.Controls.Add(Me.lblValueDate)
        Me.PanelControl3.Controls.Add(Me.Panel3)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Margin = New System.Windows.Forms.Padding(2)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(294, 74)
        Me.PanelControl3.TabIndex = 66
        '
        'dtValueDate
        '
        Me.dtValueDate.AllowDrop = True
        Me.dtValueDate.EditValue = Nothing
        Me.dtValueDate.Location = New System.Drawing.Point(119, 7)
        Me.dtValueDate.Name = "dtValueDate"
        Me.dtValueDate.Properties.AllowFocused = False
        Me.dtValueDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtValueDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtValueDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtValueDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtValueDate.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem1.Text = "Value Date" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Please Enter Value Date."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.dtValueDate.SuperTip = SuperToolTip1
        Me.dtValueDate.TabIndex = 66
        '
        'lblValueDate
        '
        Me.lblValueDate.Location = New System.Drawing.Point(15, 10)
        Me.lblValueDate.Name = "lblValueDate"
        Me.lblValueDate.Size = New System.Drawing.Size(59, 13)
        Me.lblValueDate.TabIndex = 79
        Me.lblValueDate.Text = "lblValueDate"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.lblCurrency)
        Me.Panel3.Controls.Add(Me.cmbCurrencyCode)
        Me.Panel3.Controls.Add(Me.chkSelectAll)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(294, 74)
        Me.Panel3.TabIndex = 77
        '
        'chkSelectAll
        '
        Me.chkSelectAll.Location = New System.Drawing.Point(15, 53)
        Me.chkSelectAll.Name = "chkSelectAll"
        Me.chkSelectAll.Properties.Caption = "chkSelectAll"
        Me.chkSelectAll.Size = New System.Drawing.Size(75, 18)
        Me.chkSelectAll.TabIndex = 78
        Me.chkSelectAll.ToolTip = "Checked to select all of the transaction show in the grid to settle"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GridControl1)
        Me.Panel1.Controls.Add(Me.MoneyMarketProposeTrn)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1340, 562)
        Me.Panel1.TabIndex = 18
        '
        'lblCurrency
        '
        Me.lblCurrency.Location = New System.Drawing.Point(15, 36)
        Me.lblCurrency.Name = "lblCurrency"
        Me.lblCurrency.Size = New System.Drawing.Size(54, 13)
        Me.lblCurrency.TabIndex = 81
        Me.lblCurrency.Text = "lblCurrency"
        '
        'cmbCurrencyCode
        '
        Me.cmbCurrencyCode.Location = New System.Drawing.Point(119, 33)
        Me.cmbCurrencyCode.Name = "cmbCurrencyCode"
        Me.cmbCurrencyCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCurrencyCode.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem3.Text = "Financial Institution"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Click to view Financial Institution."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.cmbCurrencyCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip3, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbCurrencyCode.Properties.DropDownRows = 8
        Me.cmbCurrencyCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbCurrencyCode.Properties.HotTrackItems = False
        Me.cmbCurrencyCode.Properties.NullText = ""
        Me.cmbCurrencyCode.Properties.PopupWidth = 350
        Me.cmbCurrencyCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCurrencyCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbCurrencyCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCurrencyCode.Size = New System.Drawing.Size(150, 20)
        Me.cmbCurrencyCode.TabIndex = 80
        '
        'GvCurrencyCode
        '
        Me.GvCurrencyCode.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvCurrencyCode.AppearanceCell.Options.UseBackColor = True
        Me.GvCurrencyCode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GvCurrencyCode.AppearanceHeader.Options.UseFont = True
        Me.GvCurrencyCode.Caption = "GvCurrencyCode"
        Me.GvCurrencyCode.FieldName = "CurrencyCode"
        Me.GvCurrencyCode.Name = "GvCurrencyCode"
        Me.GvCurrencyCode.Visible = True
        Me.GvCurrencyCode.VisibleIndex = 11
        '
        'UcRCCashProposedDeal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel1)
        Me.Name = "UcRCCashProposedDeal"
        Me.Size = New System.Drawing.Size(1340, 562)
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MoneyMarketProposeTrn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MoneyMarketProposeTrn.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.dtValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtValueDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.chkSelectAll.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.cmbCurrencyCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
