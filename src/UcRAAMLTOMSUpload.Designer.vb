<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UcRAAMLTOMSUpload
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRAAMLTOMSUpload))
        Me.gcPlacementBatchUpload = New DevExpress.XtraEditors.GroupControl()
        Me.MemoEdit1 = New DevExpress.XtraEditors.MemoEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.BtnMapTrnCode = New DevExpress.XtraEditors.SimpleButton()
        Me.btnGenerateFile = New DevExpress.XtraEditors.SimpleButton()
        Me.btnBatchUpload = New DevExpress.XtraEditors.SimpleButton()
        Me.btnUpload = New DevExpress.XtraEditors.SimpleButton()
        Me.gcPlacement = New DevExpress.XtraGrid.GridControl()
        Me.gvPlacement = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcGroup = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcTranID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcAccountCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcAccountAMLRiskRating = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcPrincipalClientCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcTranDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcSecurityCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcTransactionCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcUnits = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcGrossValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcCost = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcNetValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcLossesProfit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcPaymentType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcPaymentRegionRiskFlag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcPaymentRegionCountry = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcClientType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcProductType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcClientName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcKeyInDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcKeyInBy = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcMsg = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        CType(Me.gcPlacementBatchUpload, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcPlacementBatchUpload.SuspendLayout()
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.gcPlacement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvPlacement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gcPlacementBatchUpload
        '
        Me.gcPlacementBatchUpload.Controls.Add(Me.MemoEdit1)
        Me.gcPlacementBatchUpload.Controls.Add(Me.PanelControl2)
        Me.gcPlacementBatchUpload.Controls.Add(Me.gcPlacement)
        Me.gcPlacementBatchUpload.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcPlacementBatchUpload.Location = New System.Drawing.Point(0, 0)
        Me.gcPlacementBatchUpload.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcPlacementBatchUpload.Name = "gcPlacementBatchUpload"
        Me.gcPlacementBatchUpload.Size = New System.Drawing.Size(1304, 664)
        Me.gcPlacementBatchUpload.TabIndex = 1
        Me.gcPlacementBatchUpload.Text = "gcPlacementBatchUpload"
        '
        'MemoEdit1
        '
        Me.MemoEdit1.Dock = System.Windows.Forms.DockStyle.Left
        Me.MemoEdit1.Location = New System.Drawing.Point(2, 28)
        Me.MemoEdit1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.MemoEdit1.Name = "MemoEdit1"
        Me.MemoEdit1.Properties.Appearance.BackColor = System.Drawing.Color.LightGray
        Me.MemoEdit1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MemoEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.MemoEdit1.Properties.Appearance.Options.UseFont = True
        Me.MemoEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.MemoEdit1.Properties.ReadOnly = True
        Me.MemoEdit1.Size = New System.Drawing.Size(880, 210)
        Me.MemoEdit1.TabIndex = 59
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.BtnMapTrnCode)
        Me.PanelControl2.Controls.Add(Me.btnGenerateFile)
        Me.PanelControl2.Controls.Add(Me.btnBatchUpload)
        Me.PanelControl2.Controls.Add(Me.btnUpload)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl2.Location = New System.Drawing.Point(1003, 28)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(299, 210)
        Me.PanelControl2.TabIndex = 58
        '
        'BtnMapTrnCode
        '
        Me.BtnMapTrnCode.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnMapTrnCode.ImageOptions.Image = CType(resources.GetObject("BtnMapTrnCode.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnMapTrnCode.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleTop
        Me.BtnMapTrnCode.Location = New System.Drawing.Point(3, 8)
        Me.BtnMapTrnCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnMapTrnCode.Name = "BtnMapTrnCode"
        Me.BtnMapTrnCode.Size = New System.Drawing.Size(137, 91)
        Me.BtnMapTrnCode.TabIndex = 51
        Me.BtnMapTrnCode.Text = "BtnMapTrnCode"
        '
        'btnGenerateFile
        '
        Me.btnGenerateFile.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnGenerateFile.ImageOptions.Image = CType(resources.GetObject("btnGenerateFile.ImageOptions.Image"), System.Drawing.Image)
        Me.btnGenerateFile.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleTop
        Me.btnGenerateFile.Location = New System.Drawing.Point(147, 8)
        Me.btnGenerateFile.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnGenerateFile.Name = "btnGenerateFile"
        Me.btnGenerateFile.Size = New System.Drawing.Size(137, 92)
        Me.btnGenerateFile.TabIndex = 20
        Me.btnGenerateFile.Text = "btnGenerateFile"
        '
        'btnBatchUpload
        '
        Me.btnBatchUpload.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnBatchUpload.ImageOptions.Image = CType(resources.GetObject("btnBatchUpload.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBatchUpload.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleTop
        Me.btnBatchUpload.Location = New System.Drawing.Point(3, 108)
        Me.btnBatchUpload.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnBatchUpload.Name = "btnBatchUpload"
        Me.btnBatchUpload.Size = New System.Drawing.Size(137, 92)
        Me.btnBatchUpload.TabIndex = 19
        Me.btnBatchUpload.Text = "btnBatchUpload"
        '
        'btnUpload
        '
        Me.btnUpload.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnUpload.ImageOptions.Image = CType(resources.GetObject("btnUpload.ImageOptions.Image"), System.Drawing.Image)
        Me.btnUpload.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleTop
        Me.btnUpload.Location = New System.Drawing.Point(147, 108)
        Me.btnUpload.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnUpload.Name = "btnUpload"
        Me.btnUpload.Size = New System.Drawing.Size(137, 92)
        Me.btnUpload.TabIndex = 18
        Me.btnUpload.Text = "btnUpload"
        '
        'gcPlacement
        '
        Me.gcPlacement.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.gcPlacement.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcPlacement.Location = New System.Drawing.Point(2, 238)
        Me.gcPlacement.MainView = Me.gvPlacement
        Me.gcPlacement.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcPlacement.Name = "gcPlacement"
        Me.gcPlacement.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1, Me.RepositoryItemCalcEdit1})
        Me.gcPlacement.Size = New System.Drawing.Size(1300, 424)
        Me.gcPlacement.TabIndex = 57
        Me.gcPlacement.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvPlacement})
        '
        'gvPlacement
        '
        Me.gvPlacement.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcGroup, Me.gcTranID, Me.gcAccountCode, Me.gcAccountAMLRiskRating, Me.gcPrincipalClientCode, Me.gcTranDate, Me.gcSecurityCode, Me.gcTransactionCode, Me.gcUnits, Me.gcGrossValue, Me.gcCost, Me.gcNetValue, Me.gcLossesProfit, Me.gcPaymentType, Me.gcPaymentRegionRiskFlag, Me.gcPaymentRegionCountry, Me.gcClientType, Me.gcProductType, Me.gcClientName, Me.gcKeyInDate, Me.gcKeyInBy, Me.gcMsg})
        Me.gvPlacement.DetailHeight = 430
        Me.gvPlacement.GridControl = Me.gcPlacement
        Me.gvPlacement.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Count, "fund", Me.gcAccountCode, "Count={0}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "matureprinciple", Me.gcAccountAMLRiskRating, "SUM={0:C2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "matureprofit", Me.gcPrincipalClientCode, "SUM={0:C2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "profit", Me.gcLossesProfit, "SUM={0:C2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "adjustment", Me.gcPaymentType, "SUM={0:C2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "amount", Me.gcGrossValue, "SUM={0:C2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "total", Me.gcPaymentRegionRiskFlag, "SUM={0:C2}")})
        Me.gvPlacement.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.gvPlacement.Name = "gvPlacement"
        Me.gvPlacement.OptionsMenu.ShowGroupSummaryEditorItem = True
        Me.gvPlacement.OptionsView.GroupDrawMode = DevExpress.XtraGrid.Views.Grid.GroupDrawMode.Office2003
        Me.gvPlacement.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.gvPlacement.OptionsView.ShowFooter = True
        '
        'gcGroup
        '
        Me.gcGroup.Caption = "gcGroup"
        Me.gcGroup.FieldName = "group"
        Me.gcGroup.MinWidth = 23
        Me.gcGroup.Name = "gcGroup"
        Me.gcGroup.Width = 87
        '
        'gcTranID
        '
        Me.gcTranID.AppearanceCell.Options.UseTextOptions = True
        Me.gcTranID.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcTranID.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcTranID.AppearanceHeader.Options.UseFont = True
        Me.gcTranID.AppearanceHeader.Options.UseTextOptions = True
        Me.gcTranID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcTranID.Caption = "gcTranID"
        Me.gcTranID.FieldName = "tranid"
        Me.gcTranID.MinWidth = 23
        Me.gcTranID.Name = "gcTranID"
        Me.gcTranID.Visible = True
        Me.gcTranID.VisibleIndex = 0
        Me.gcTranID.Width = 87
        '
        'gcAccountCode
        '
        Me.gcAccountCode.AppearanceCell.Options.UseTextOptions = True
        Me.gcAccountCode.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcAccountCode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcAccountCode.AppearanceHeader.Options.UseFont = True
        Me.gcAccountCode.AppearanceHeader.Options.UseTextOptions = True
        Me.gcAccountCode.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcAccountCode.Caption = "gcAccountCode"
        Me.gcAccountCode.FieldName = "accountcode"
        Me.gcAccountCode.MinWidth = 23
        Me.gcAccountCode.Name = "gcAccountCode"
        Me.gcAccountCode.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "accountcode", "{0}")})
        Me.gcAccountCode.Visible = True
        Me.gcAccountCode.VisibleIndex = 1
        Me.gcAccountCode.Width = 87
        '
        'gcAccountAMLRiskRating
        '
        Me.gcAccountAMLRiskRating.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcAccountAMLRiskRating.AppearanceHeader.Options.UseFont = True
        Me.gcAccountAMLRiskRating.AppearanceHeader.Options.UseTextOptions = True
        Me.gcAccountAMLRiskRating.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcAccountAMLRiskRating.Caption = "gcAccountAMLRiskRating"
        Me.gcAccountAMLRiskRating.FieldName = "accountamlriskrating"
        Me.gcAccountAMLRiskRating.MinWidth = 23
        Me.gcAccountAMLRiskRating.Name = "gcAccountAMLRiskRating"
        Me.gcAccountAMLRiskRating.Visible = True
        Me.gcAccountAMLRiskRating.VisibleIndex = 2
        Me.gcAccountAMLRiskRating.Width = 87
        '
        'gcPrincipalClientCode
        '
        Me.gcPrincipalClientCode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcPrincipalClientCode.AppearanceHeader.Options.UseFont = True
        Me.gcPrincipalClientCode.AppearanceHeader.Options.UseTextOptions = True
        Me.gcPrincipalClientCode.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcPrincipalClientCode.Caption = "gcPrincipalClientCode"
        Me.gcPrincipalClientCode.FieldName = "principalclientcode"
        Me.gcPrincipalClientCode.MinWidth = 23
        Me.gcPrincipalClientCode.Name = "gcPrincipalClientCode"
        Me.gcPrincipalClientCode.Visible = True
        Me.gcPrincipalClientCode.VisibleIndex = 3
        Me.gcPrincipalClientCode.Width = 87
        '
        'gcTranDate
        '
        Me.gcTranDate.AppearanceCell.Options.UseTextOptions = True
        Me.gcTranDate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcTranDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcTranDate.AppearanceHeader.Options.UseFont = True
        Me.gcTranDate.AppearanceHeader.Options.UseTextOptions = True
        Me.gcTranDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcTranDate.Caption = "gcTranDate"
        Me.gcTranDate.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.gcTranDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gcTranDate.FieldName = "trandate"
        Me.gcTranDate.MinWidth = 23
        Me.gcTranDate.Name = "gcTranDate"
        Me.gcTranDate.Visible = True
        Me.gcTranDate.VisibleIndex = 4
        Me.gcTranDate.Width = 87
        '
        'gcSecurityCode
        '
        Me.gcSecurityCode.AppearanceCell.Options.UseTextOptions = True
        Me.gcSecurityCode.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcSecurityCode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcSecurityCode.AppearanceHeader.Options.UseFont = True
        Me.gcSecurityCode.AppearanceHeader.Options.UseTextOptions = True
        Me.gcSecurityCode.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcSecurityCode.Caption = "gcSecurityCode"
        Me.gcSecurityCode.FieldName = "securitycode"
        Me.gcSecurityCode.MinWidth = 23
        Me.gcSecurityCode.Name = "gcSecurityCode"
        Me.gcSecurityCode.Visible = True
        Me.gcSecurityCode.VisibleIndex = 5
        Me.gcSecurityCode.Width = 87
        '
        'gcTransactionCode
        '
        Me.gcTransactionCode.AppearanceCell.Options.UseTextOptions = True
        Me.gcTransactionCode.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcTransactionCode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcTransactionCode.AppearanceHeader.Options.UseFont = True
        Me.gcTransactionCode.AppearanceHeader.Options.UseTextOptions = True
        Me.gcTransactionCode.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcTransactionCode.Caption = "gcTransactionCode"
        Me.gcTransactionCode.FieldName = "transactioncode"
        Me.gcTransactionCode.MinWidth = 23
        Me.gcTransactionCode.Name = "gcTransactionCode"
        Me.gcTransactionCode.Visible = True
        Me.gcTransactionCode.VisibleIndex = 6
        Me.gcTransactionCode.Width = 87
        '
        'gcUnits
        '
        Me.gcUnits.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcUnits.AppearanceHeader.Options.UseFont = True
        Me.gcUnits.AppearanceHeader.Options.UseTextOptions = True
        Me.gcUnits.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcUnits.Caption = "gcUnits"
        Me.gcUnits.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.gcUnits.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.gcUnits.FieldName = "units"
        Me.gcUnits.MinWidth = 23
        Me.gcUnits.Name = "gcUnits"
        Me.gcUnits.Visible = True
        Me.gcUnits.VisibleIndex = 7
        Me.gcUnits.Width = 87
        '
        'gcGrossValue
        '
        Me.gcGrossValue.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcGrossValue.AppearanceHeader.Options.UseFont = True
        Me.gcGrossValue.AppearanceHeader.Options.UseTextOptions = True
        Me.gcGrossValue.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcGrossValue.Caption = "gcGrossValue"
        Me.gcGrossValue.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.gcGrossValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.gcGrossValue.FieldName = "grossvalue"
        Me.gcGrossValue.MinWidth = 23
        Me.gcGrossValue.Name = "gcGrossValue"
        Me.gcGrossValue.Visible = True
        Me.gcGrossValue.VisibleIndex = 8
        Me.gcGrossValue.Width = 87
        '
        'gcCost
        '
        Me.gcCost.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcCost.AppearanceHeader.Options.UseFont = True
        Me.gcCost.AppearanceHeader.Options.UseTextOptions = True
        Me.gcCost.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcCost.Caption = "gcCost"
        Me.gcCost.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.gcCost.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.gcCost.FieldName = "cost"
        Me.gcCost.MinWidth = 23
        Me.gcCost.Name = "gcCost"
        Me.gcCost.Visible = True
        Me.gcCost.VisibleIndex = 9
        Me.gcCost.Width = 87
        '
        'gcNetValue
        '
        Me.gcNetValue.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcNetValue.AppearanceHeader.Options.UseFont = True
        Me.gcNetValue.AppearanceHeader.Options.UseTextOptions = True
        Me.gcNetValue.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcNetValue.Caption = "gcNetValue"
        Me.gcNetValue.DisplayFormat.FormatString = "#,####0.00;(#,####0.00);-"
        Me.gcNetValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.gcNetValue.FieldName = "netvalue"
        Me.gcNetValue.MinWidth = 23
        Me.gcNetValue.Name = "gcNetValue"
        Me.gcNetValue.Visible = True
        Me.gcNetValue.VisibleIndex = 10
        Me.gcNetValue.Width = 87
        '
        'gcLossesProfit
        '
        Me.gcLossesProfit.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcLossesProfit.AppearanceHeader.Options.UseFont = True
        Me.gcLossesProfit.AppearanceHeader.Options.UseTextOptions = True
        Me.gcLossesProfit.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcLossesProfit.Caption = "gcLossesProfit"
        Me.gcLossesProfit.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.gcLossesProfit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.gcLossesProfit.FieldName = "lossesprofit"
        Me.gcLossesProfit.MinWidth = 23
        Me.gcLossesProfit.Name = "gcLossesProfit"
        Me.gcLossesProfit.Visible = True
        Me.gcLossesProfit.VisibleIndex = 11
        Me.gcLossesProfit.Width = 87
        '
        'gcPaymentType
        '
        Me.gcPaymentType.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcPaymentType.AppearanceHeader.Options.UseFont = True
        Me.gcPaymentType.AppearanceHeader.Options.UseTextOptions = True
        Me.gcPaymentType.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcPaymentType.Caption = "gcPaymentType"
        Me.gcPaymentType.FieldName = "paymenttype"
        Me.gcPaymentType.MinWidth = 23
        Me.gcPaymentType.Name = "gcPaymentType"
        Me.gcPaymentType.Visible = True
        Me.gcPaymentType.VisibleIndex = 12
        Me.gcPaymentType.Width = 87
        '
        'gcPaymentRegionRiskFlag
        '
        Me.gcPaymentRegionRiskFlag.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcPaymentRegionRiskFlag.AppearanceHeader.Options.UseFont = True
        Me.gcPaymentRegionRiskFlag.AppearanceHeader.Options.UseTextOptions = True
        Me.gcPaymentRegionRiskFlag.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcPaymentRegionRiskFlag.Caption = "gcPaymentRegionRiskFlag"
        Me.gcPaymentRegionRiskFlag.FieldName = "paymentregionriskflag"
        Me.gcPaymentRegionRiskFlag.MinWidth = 23
        Me.gcPaymentRegionRiskFlag.Name = "gcPaymentRegionRiskFlag"
        Me.gcPaymentRegionRiskFlag.Visible = True
        Me.gcPaymentRegionRiskFlag.VisibleIndex = 13
        Me.gcPaymentRegionRiskFlag.Width = 87
        '
        'gcPaymentRegionCountry
        '
        Me.gcPaymentRegionCountry.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcPaymentRegionCountry.AppearanceHeader.Options.UseFont = True
        Me.gcPaymentRegionCountry.AppearanceHeader.Options.UseTextOptions = True
        Me.gcPaymentRegionCountry.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcPaymentRegionCountry.Caption = "gcPaymentRegionCountry"
        Me.gcPaymentRegionCountry.FieldName = "paymentregioncountry"
        Me.gcPaymentRegionCountry.MinWidth = 23
        Me.gcPaymentRegionCountry.Name = "gcPaymentRegionCountry"
        Me.gcPaymentRegionCountry.Visible = True
        Me.gcPaymentRegionCountry.VisibleIndex = 14
        Me.gcPaymentRegionCountry.Width = 87
        '
        'gcClientType
        '
        Me.gcClientType.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcClientType.AppearanceHeader.Options.UseFont = True
        Me.gcClientType.AppearanceHeader.Options.UseTextOptions = True
        Me.gcClientType.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcClientType.Caption = "gcClientType"
        Me.gcClientType.FieldName = "clienttype"
        Me.gcClientType.MinWidth = 25
        Me.gcClientType.Name = "gcClientType"
        Me.gcClientType.Visible = True
        Me.gcClientType.VisibleIndex = 15
        Me.gcClientType.Width = 58
        '
        'gcProductType
        '
        Me.gcProductType.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcProductType.AppearanceHeader.Options.UseFont = True
        Me.gcProductType.AppearanceHeader.Options.UseTextOptions = True
        Me.gcProductType.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcProductType.Caption = "gcProductType"
        Me.gcProductType.FieldName = "producttype"
        Me.gcProductType.MinWidth = 25
        Me.gcProductType.Name = "gcProductType"
        Me.gcProductType.Visible = True
        Me.gcProductType.VisibleIndex = 16
        Me.gcProductType.Width = 58
        '
        'gcClientName
        '
        Me.gcClientName.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcClientName.AppearanceHeader.Options.UseFont = True
        Me.gcClientName.AppearanceHeader.Options.UseTextOptions = True
        Me.gcClientName.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcClientName.Caption = "gcClientName"
        Me.gcClientName.FieldName = "clientname"
        Me.gcClientName.MinWidth = 25
        Me.gcClientName.Name = "gcClientName"
        Me.gcClientName.Visible = True
        Me.gcClientName.VisibleIndex = 17
        Me.gcClientName.Width = 94
        '
        'gcKeyInDate
        '
        Me.gcKeyInDate.Caption = "gcKeyInDate"
        Me.gcKeyInDate.FieldName = "keyindate"
        Me.gcKeyInDate.MinWidth = 23
        Me.gcKeyInDate.Name = "gcKeyInDate"
        Me.gcKeyInDate.Width = 87
        '
        'gcKeyInBy
        '
        Me.gcKeyInBy.Caption = "gcKeyInBy"
        Me.gcKeyInBy.FieldName = "keyinby"
        Me.gcKeyInBy.MinWidth = 23
        Me.gcKeyInBy.Name = "gcKeyInBy"
        Me.gcKeyInBy.Width = 87
        '
        'gcMsg
        '
        Me.gcMsg.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcMsg.AppearanceHeader.Options.UseFont = True
        Me.gcMsg.Caption = "ErrMsg"
        Me.gcMsg.FieldName = "msg"
        Me.gcMsg.MinWidth = 23
        Me.gcMsg.Name = "gcMsg"
        Me.gcMsg.OptionsColumn.AllowEdit = False
        Me.gcMsg.Visible = True
        Me.gcMsg.VisibleIndex = 18
        Me.gcMsg.Width = 87
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'UcRAAMLTOMSUpload
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.gcPlacementBatchUpload)
        Me.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Name = "UcRAAMLTOMSUpload"
        Me.Size = New System.Drawing.Size(1304, 664)
        CType(Me.gcPlacementBatchUpload, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcPlacementBatchUpload.ResumeLayout(False)
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.gcPlacement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvPlacement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents gcPlacementBatchUpload As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcPlacement As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvPlacement As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gcGroup As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents gcTranID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcAccountCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcAccountAMLRiskRating As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcPrincipalClientCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcTranDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcSecurityCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcTransactionCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcUnits As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcGrossValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcCost As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcNetValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcLossesProfit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcPaymentType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents gcPaymentRegionRiskFlag As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcPaymentRegionCountry As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcKeyInDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcKeyInBy As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcMsg As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnGenerateFile As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnBatchUpload As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnUpload As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnMapTrnCode As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MemoEdit1 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents gcClientType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcProductType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcClientName As DevExpress.XtraGrid.Columns.GridColumn
End Class
