<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRCOmnibusGroupException
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRCOmnibusGroupException))
        Me.btnUpload = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExcelUpload = New DevExpress.XtraEditors.SimpleButton()
        Me.gcExcelUpload = New DevExpress.XtraGrid.GridControl()
        Me.gvExcelUpload = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvOmnibusGroup = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvFlag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvCustodian = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvPlaceDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvMaturityDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvTenor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvPlacement = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvPrinciple = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvProfit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvPlacementType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvFinancialInstitution = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvBankAccount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvFIDealer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvAccruedValuation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvRemarks = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.gcExcelUpload, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvExcelUpload, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnUpload
        '
        Me.btnUpload.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnUpload.ImageOptions.Image = CType(resources.GetObject("btnUpload.ImageOptions.Image"), System.Drawing.Image)
        Me.btnUpload.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnUpload.Location = New System.Drawing.Point(165, 12)
        Me.btnUpload.Name = "btnUpload"
        Me.btnUpload.Size = New System.Drawing.Size(122, 74)
        Me.btnUpload.TabIndex = 6
        Me.btnUpload.Text = "btnUpload"
        '
        'btnExcelUpload
        '
        Me.btnExcelUpload.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnExcelUpload.ImageOptions.Image = CType(resources.GetObject("btnExcelUpload.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExcelUpload.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnExcelUpload.Location = New System.Drawing.Point(12, 12)
        Me.btnExcelUpload.Name = "btnExcelUpload"
        Me.btnExcelUpload.Size = New System.Drawing.Size(125, 74)
        Me.btnExcelUpload.TabIndex = 7
        Me.btnExcelUpload.Text = "btnExcelUpload"
        '
        'gcExcelUpload
        '
        Me.gcExcelUpload.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.gcExcelUpload.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(2)
        Me.gcExcelUpload.Location = New System.Drawing.Point(0, 91)
        Me.gcExcelUpload.MainView = Me.gvExcelUpload
        Me.gcExcelUpload.Margin = New System.Windows.Forms.Padding(2)
        Me.gcExcelUpload.Name = "gcExcelUpload"
        Me.gcExcelUpload.Size = New System.Drawing.Size(1044, 411)
        Me.gcExcelUpload.TabIndex = 18
        Me.gcExcelUpload.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvExcelUpload})
        '
        'gvExcelUpload
        '
        Me.gvExcelUpload.Appearance.GroupFooter.Image = My.Resources.Resources.Fendaren_Counter_Party_Group
        Me.gvExcelUpload.Appearance.GroupFooter.Options.UseImage = True
        Me.gvExcelUpload.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvOmnibusGroup, Me.GvFlag, Me.GvFundCode, Me.GvStockCode, Me.GvCustodian, Me.GvPlaceDate, Me.GvMaturityDate, Me.GvTenor, Me.GvPlacement, Me.GvRate, Me.GvPrinciple, Me.GvProfit, Me.GvPlacementType, Me.GvFinancialInstitution, Me.GvBankAccount, Me.GvFIDealer, Me.GvAccruedValuation, Me.GvRemarks})
        Me.gvExcelUpload.GridControl = Me.gcExcelUpload
        Me.gvExcelUpload.GroupCount = 1
        Me.gvExcelUpload.GroupRowHeight = 50
        Me.gvExcelUpload.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "FaceValue", Me.GvPlacement, "{0:#,##.##;(#,##.##);0.00}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Count, "qFundCode", Me.GvFundCode, "Count={0}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MaturityPrinciple", Me.GvPrinciple, "{0:#,##.##;(#,##.##);0.00}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "InterestRM", Me.GvProfit, "{0:#,##.##;(#,##.##);0.00}")})
        Me.gvExcelUpload.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.gvExcelUpload.Name = "gvExcelUpload"
        Me.gvExcelUpload.OptionsBehavior.AutoExpandAllGroups = True
        Me.gvExcelUpload.OptionsBehavior.Editable = False
        Me.gvExcelUpload.OptionsCustomization.AllowGroup = False
        Me.gvExcelUpload.OptionsView.ColumnAutoWidth = False
        Me.gvExcelUpload.OptionsView.GroupDrawMode = DevExpress.XtraGrid.Views.Grid.GroupDrawMode.Office
        Me.gvExcelUpload.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.gvExcelUpload.OptionsView.ShowGroupPanel = False
        Me.gvExcelUpload.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GvOmnibusGroup, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.gvExcelUpload.ViewCaption = "Placements"
        '
        'GvOmnibusGroup
        '
        Me.GvOmnibusGroup.AppearanceCell.BackColor = System.Drawing.Color.LightYellow
        Me.GvOmnibusGroup.AppearanceCell.Options.UseBackColor = True
        Me.GvOmnibusGroup.Caption = "Category"
        Me.GvOmnibusGroup.FieldName = "SettleGroup"
        Me.GvOmnibusGroup.GroupInterval = DevExpress.XtraGrid.ColumnGroupInterval.Value
        Me.GvOmnibusGroup.MinWidth = 75
        Me.GvOmnibusGroup.Name = "GvOmnibusGroup"
        Me.GvOmnibusGroup.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvOmnibusGroup.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        '
        'GvFlag
        '
        Me.GvFlag.AppearanceCell.Options.UseTextOptions = True
        Me.GvFlag.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvFlag.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GvFlag.AppearanceHeader.Options.UseFont = True
        Me.GvFlag.AppearanceHeader.Options.UseTextOptions = True
        Me.GvFlag.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvFlag.Caption = "GvFlag"
        Me.GvFlag.FieldName = "RolloverFlag"
        Me.GvFlag.Name = "GvFlag"
        Me.GvFlag.Visible = True
        Me.GvFlag.VisibleIndex = 0
        '
        'GvFundCode
        '
        Me.GvFundCode.AppearanceCell.Options.UseTextOptions = True
        Me.GvFundCode.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvFundCode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvFundCode.AppearanceHeader.Options.UseFont = True
        Me.GvFundCode.AppearanceHeader.Options.UseTextOptions = True
        Me.GvFundCode.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvFundCode.Caption = "GvFundCode"
        Me.GvFundCode.FieldName = "qFundCode"
        Me.GvFundCode.MinWidth = 75
        Me.GvFundCode.Name = "GvFundCode"
        Me.GvFundCode.OptionsColumn.AllowEdit = False
        Me.GvFundCode.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvFundCode.OptionsColumn.FixedWidth = True
        Me.GvFundCode.Visible = True
        Me.GvFundCode.VisibleIndex = 1
        Me.GvFundCode.Width = 100
        '
        'GvStockCode
        '
        Me.GvStockCode.AppearanceCell.Options.UseTextOptions = True
        Me.GvStockCode.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvStockCode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GvStockCode.AppearanceHeader.Options.UseFont = True
        Me.GvStockCode.AppearanceHeader.Options.UseTextOptions = True
        Me.GvStockCode.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvStockCode.Caption = "GvStockCode"
        Me.GvStockCode.FieldName = "qStockCode"
        Me.GvStockCode.Name = "GvStockCode"
        Me.GvStockCode.Visible = True
        Me.GvStockCode.VisibleIndex = 2
        '
        'GvCustodian
        '
        Me.GvCustodian.AppearanceCell.Options.UseTextOptions = True
        Me.GvCustodian.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvCustodian.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvCustodian.AppearanceHeader.Options.UseFont = True
        Me.GvCustodian.AppearanceHeader.Options.UseTextOptions = True
        Me.GvCustodian.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvCustodian.Caption = "GvCustodian"
        Me.GvCustodian.FieldName = "CustodianCode"
        Me.GvCustodian.MinWidth = 75
        Me.GvCustodian.Name = "GvCustodian"
        Me.GvCustodian.OptionsColumn.AllowEdit = False
        Me.GvCustodian.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvCustodian.OptionsColumn.FixedWidth = True
        Me.GvCustodian.Visible = True
        Me.GvCustodian.VisibleIndex = 3
        '
        'GvPlaceDate
        '
        Me.GvPlaceDate.AppearanceCell.Options.UseTextOptions = True
        Me.GvPlaceDate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvPlaceDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvPlaceDate.AppearanceHeader.Options.UseFont = True
        Me.GvPlaceDate.AppearanceHeader.Options.UseTextOptions = True
        Me.GvPlaceDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvPlaceDate.Caption = "GvPlaceDate"
        Me.GvPlaceDate.FieldName = "TradeDate"
        Me.GvPlaceDate.Name = "GvPlaceDate"
        Me.GvPlaceDate.OptionsColumn.AllowEdit = False
        Me.GvPlaceDate.OptionsColumn.FixedWidth = True
        Me.GvPlaceDate.Visible = True
        Me.GvPlaceDate.VisibleIndex = 4
        '
        'GvMaturityDate
        '
        Me.GvMaturityDate.AppearanceCell.Options.UseTextOptions = True
        Me.GvMaturityDate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvMaturityDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvMaturityDate.AppearanceHeader.Options.UseFont = True
        Me.GvMaturityDate.AppearanceHeader.Options.UseTextOptions = True
        Me.GvMaturityDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvMaturityDate.Caption = "GvMaturityDate"
        Me.GvMaturityDate.FieldName = "MaturityDate"
        Me.GvMaturityDate.Name = "GvMaturityDate"
        Me.GvMaturityDate.OptionsColumn.AllowEdit = False
        Me.GvMaturityDate.OptionsColumn.FixedWidth = True
        Me.GvMaturityDate.Visible = True
        Me.GvMaturityDate.VisibleIndex = 5
        '
        'GvTenor
        '
        Me.GvTenor.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.GvTenor.AppearanceCell.Options.UseBackColor = True
        Me.GvTenor.AppearanceCell.Options.UseTextOptions = True
        Me.GvTenor.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvTenor.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvTenor.AppearanceHeader.Options.UseFont = True
        Me.GvTenor.AppearanceHeader.Options.UseTextOptions = True
        Me.GvTenor.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvTenor.Caption = "GvTenor"
        Me.GvTenor.FieldName = "Tenor"
        Me.GvTenor.Name = "GvTenor"
        Me.GvTenor.OptionsColumn.FixedWidth = True
        Me.GvTenor.Visible = True
        Me.GvTenor.VisibleIndex = 6
        Me.GvTenor.Width = 50
        '
        'GvPlacement
        '
        Me.GvPlacement.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvPlacement.AppearanceHeader.Options.UseFont = True
        Me.GvPlacement.AppearanceHeader.Options.UseTextOptions = True
        Me.GvPlacement.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvPlacement.Caption = "GvPlacement"
        Me.GvPlacement.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvPlacement.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvPlacement.FieldName = "FaceValue"
        Me.GvPlacement.MinWidth = 75
        Me.GvPlacement.Name = "GvPlacement"
        Me.GvPlacement.OptionsColumn.AllowEdit = False
        Me.GvPlacement.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvPlacement.OptionsColumn.FixedWidth = True
        Me.GvPlacement.Visible = True
        Me.GvPlacement.VisibleIndex = 7
        Me.GvPlacement.Width = 100
        '
        'GvRate
        '
        Me.GvRate.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.GvRate.AppearanceCell.Options.UseBackColor = True
        Me.GvRate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvRate.AppearanceHeader.Options.UseFont = True
        Me.GvRate.AppearanceHeader.Options.UseTextOptions = True
        Me.GvRate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvRate.Caption = "GvRate"
        Me.GvRate.DisplayFormat.FormatString = "{0:P}"
        Me.GvRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvRate.FieldName = "Rate"
        Me.GvRate.GroupFormat.FormatString = "{0:P}"
        Me.GvRate.GroupFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvRate.Name = "GvRate"
        Me.GvRate.OptionsColumn.FixedWidth = True
        Me.GvRate.Visible = True
        Me.GvRate.VisibleIndex = 8
        Me.GvRate.Width = 50
        '
        'GvPrinciple
        '
        Me.GvPrinciple.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GvPrinciple.AppearanceHeader.Options.UseFont = True
        Me.GvPrinciple.AppearanceHeader.Options.UseTextOptions = True
        Me.GvPrinciple.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvPrinciple.Caption = "GvPrinciple"
        Me.GvPrinciple.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvPrinciple.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvPrinciple.FieldName = "MaturityPrinciple"
        Me.GvPrinciple.Name = "GvPrinciple"
        Me.GvPrinciple.Visible = True
        Me.GvPrinciple.VisibleIndex = 9
        '
        'GvProfit
        '
        Me.GvProfit.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GvProfit.AppearanceHeader.Options.UseFont = True
        Me.GvProfit.AppearanceHeader.Options.UseTextOptions = True
        Me.GvProfit.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvProfit.Caption = "GvProfit"
        Me.GvProfit.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvProfit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvProfit.FieldName = "InterestRM"
        Me.GvProfit.Name = "GvProfit"
        Me.GvProfit.Visible = True
        Me.GvProfit.VisibleIndex = 10
        '
        'GvPlacementType
        '
        Me.GvPlacementType.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.GvPlacementType.AppearanceCell.Options.UseBackColor = True
        Me.GvPlacementType.AppearanceCell.Options.UseTextOptions = True
        Me.GvPlacementType.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvPlacementType.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvPlacementType.AppearanceHeader.Options.UseFont = True
        Me.GvPlacementType.AppearanceHeader.Options.UseTextOptions = True
        Me.GvPlacementType.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvPlacementType.Caption = "GvPlacementType"
        Me.GvPlacementType.FieldName = "qCshType"
        Me.GvPlacementType.Name = "GvPlacementType"
        Me.GvPlacementType.OptionsColumn.FixedWidth = True
        Me.GvPlacementType.Visible = True
        Me.GvPlacementType.VisibleIndex = 11
        '
        'GvFinancialInstitution
        '
        Me.GvFinancialInstitution.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.GvFinancialInstitution.AppearanceCell.Options.UseBackColor = True
        Me.GvFinancialInstitution.AppearanceCell.Options.UseTextOptions = True
        Me.GvFinancialInstitution.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvFinancialInstitution.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvFinancialInstitution.AppearanceHeader.Options.UseFont = True
        Me.GvFinancialInstitution.AppearanceHeader.Options.UseTextOptions = True
        Me.GvFinancialInstitution.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvFinancialInstitution.Caption = "GvFinancialInstitution"
        Me.GvFinancialInstitution.FieldName = "qCPCode"
        Me.GvFinancialInstitution.Name = "GvFinancialInstitution"
        Me.GvFinancialInstitution.OptionsColumn.FixedWidth = True
        Me.GvFinancialInstitution.Visible = True
        Me.GvFinancialInstitution.VisibleIndex = 12
        '
        'GvBankAccount
        '
        Me.GvBankAccount.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.GvBankAccount.AppearanceCell.Options.UseBackColor = True
        Me.GvBankAccount.AppearanceCell.Options.UseTextOptions = True
        Me.GvBankAccount.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvBankAccount.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvBankAccount.AppearanceHeader.Options.UseFont = True
        Me.GvBankAccount.AppearanceHeader.Options.UseTextOptions = True
        Me.GvBankAccount.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvBankAccount.Caption = "GvBankAccount"
        Me.GvBankAccount.FieldName = "SourceBankAccNo"
        Me.GvBankAccount.Name = "GvBankAccount"
        Me.GvBankAccount.OptionsColumn.FixedWidth = True
        Me.GvBankAccount.Visible = True
        Me.GvBankAccount.VisibleIndex = 13
        Me.GvBankAccount.Width = 100
        '
        'GvFIDealer
        '
        Me.GvFIDealer.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.GvFIDealer.AppearanceCell.Options.UseBackColor = True
        Me.GvFIDealer.AppearanceCell.Options.UseTextOptions = True
        Me.GvFIDealer.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvFIDealer.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvFIDealer.AppearanceHeader.Options.UseFont = True
        Me.GvFIDealer.AppearanceHeader.Options.UseTextOptions = True
        Me.GvFIDealer.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvFIDealer.Caption = "GvFIDealer"
        Me.GvFIDealer.FieldName = "FIDealer"
        Me.GvFIDealer.Name = "GvFIDealer"
        Me.GvFIDealer.OptionsColumn.FixedWidth = True
        Me.GvFIDealer.Visible = True
        Me.GvFIDealer.VisibleIndex = 14
        '
        'GvAccruedValuation
        '
        Me.GvAccruedValuation.AppearanceCell.Options.UseTextOptions = True
        Me.GvAccruedValuation.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvAccruedValuation.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GvAccruedValuation.AppearanceHeader.Options.UseFont = True
        Me.GvAccruedValuation.AppearanceHeader.Options.UseTextOptions = True
        Me.GvAccruedValuation.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvAccruedValuation.Caption = "GvAccruedValuation"
        Me.GvAccruedValuation.FieldName = "FoCshAccruedValuation"
        Me.GvAccruedValuation.Name = "GvAccruedValuation"
        Me.GvAccruedValuation.Visible = True
        Me.GvAccruedValuation.VisibleIndex = 15
        '
        'GvRemarks
        '
        Me.GvRemarks.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GvRemarks.AppearanceHeader.Options.UseFont = True
        Me.GvRemarks.AppearanceHeader.Options.UseTextOptions = True
        Me.GvRemarks.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvRemarks.Caption = "GvRemarks"
        Me.GvRemarks.FieldName = "Remarks"
        Me.GvRemarks.Name = "GvRemarks"
        Me.GvRemarks.Visible = True
        Me.GvRemarks.VisibleIndex = 16
        '
        'FormRCOmnibusGroupException
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1044, 502)
        Me.Controls.Add(Me.gcExcelUpload)
        Me.Controls.Add(Me.btnExcelUpload)
        Me.Controls.Add(Me.btnUpload)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormRCOmnibusGroupException"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormRCOmnibusGroupException"
        CType(Me.gcExcelUpload, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvExcelUpload, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnUpload As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnExcelUpload As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gcExcelUpload As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvExcelUpload As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GvOmnibusGroup As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvCustodian As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvPlacement As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvTenor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvPlacementType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvFinancialInstitution As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvFIDealer As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvBankAccount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvPlaceDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvMaturityDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvFlag As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvPrinciple As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvProfit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvRemarks As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvAccruedValuation As DevExpress.XtraGrid.Columns.GridColumn
End Class
