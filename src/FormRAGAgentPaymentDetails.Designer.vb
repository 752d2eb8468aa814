<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRAGAgentPaymentDetails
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRAGAgentPaymentDetails))
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.pHeader = New System.Windows.Forms.Panel()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.LblHeaderDesc = New DevExpress.XtraEditors.LabelControl()
        Me.grpAgentPmtTran = New DevExpress.XtraEditors.GroupControl()
        Me.gcPmtTranDetails = New DevExpress.XtraGrid.GridControl()
        Me.gvPmtTranDetails = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPaidStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCloseDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccEventID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAgentCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAgentName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCommAssetClass = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSubAgentName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccReferenceNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFundName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStockName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCurrencyCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCovenantCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccUploadFileName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAUM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTotalComm = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAgencySharingRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccNetAgentRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccGrossComm = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccOverrideRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAgentComm = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAgentCommTax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSubAgentCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAgentCommIncTax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBusisnessType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.chkEdit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnExcel = New DevExpress.XtraEditors.SimpleButton()
        Me.pHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpAgentPmtTran, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpAgentPmtTran.SuspendLayout()
        CType(Me.gcPmtTranDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvPmtTranDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pHeader
        '
        Me.pHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.pHeader.Controls.Add(Me.PicHeader)
        Me.pHeader.Controls.Add(Me.LblHeaderDesc)
        Me.pHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pHeader.Location = New System.Drawing.Point(0, 0)
        Me.pHeader.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.pHeader.Name = "pHeader"
        Me.pHeader.Size = New System.Drawing.Size(1452, 88)
        Me.pHeader.TabIndex = 18
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = CType(resources.GetObject("PicHeader.EditValue"), Object)
        Me.PicHeader.Location = New System.Drawing.Point(27, 0)
        Me.PicHeader.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PicHeader.Size = New System.Drawing.Size(66, 68)
        Me.PicHeader.TabIndex = 16
        '
        'LblHeaderDesc
        '
        Me.LblHeaderDesc.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHeaderDesc.Appearance.ForeColor = System.Drawing.Color.White
        Me.LblHeaderDesc.Appearance.Options.UseFont = True
        Me.LblHeaderDesc.Appearance.Options.UseForeColor = True
        Me.LblHeaderDesc.Location = New System.Drawing.Point(123, 11)
        Me.LblHeaderDesc.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblHeaderDesc.Name = "LblHeaderDesc"
        Me.LblHeaderDesc.Size = New System.Drawing.Size(312, 23)
        Me.LblHeaderDesc.TabIndex = 1
        Me.LblHeaderDesc.Text = "Payment Transaction Details for Agent"
        '
        'grpAgentPmtTran
        '
        Me.grpAgentPmtTran.Controls.Add(Me.gcPmtTranDetails)
        Me.grpAgentPmtTran.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpAgentPmtTran.Location = New System.Drawing.Point(0, 88)
        Me.grpAgentPmtTran.Name = "grpAgentPmtTran"
        Me.grpAgentPmtTran.Size = New System.Drawing.Size(1452, 525)
        Me.grpAgentPmtTran.TabIndex = 19
        Me.grpAgentPmtTran.Text = "Transaction Listing"
        '
        'gcPmtTranDetails
        '
        Me.gcPmtTranDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcPmtTranDetails.Location = New System.Drawing.Point(2, 28)
        Me.gcPmtTranDetails.MainView = Me.gvPmtTranDetails
        Me.gcPmtTranDetails.Name = "gcPmtTranDetails"
        Me.gcPmtTranDetails.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.chkEdit})
        Me.gcPmtTranDetails.Size = New System.Drawing.Size(1448, 495)
        Me.gcPmtTranDetails.TabIndex = 5
        Me.gcPmtTranDetails.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvPmtTranDetails})
        '
        'gvPmtTranDetails
        '
        Me.gvPmtTranDetails.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccID, Me.gccPaidStatus, Me.gccCloseDate, Me.gccEventID, Me.gccAgentCode, Me.gccAgentName, Me.gccCommAssetClass, Me.gccSubAgentName, Me.gccReferenceNo, Me.gccFundName, Me.gccStockName, Me.gccCurrencyCode, Me.gccCovenantCode, Me.gccUploadFileName, Me.gccAUM, Me.gccTotalComm, Me.gccAgencySharingRate, Me.gccNetAgentRate, Me.gccGrossComm, Me.gccOverrideRate, Me.gccAgentComm, Me.gccAgentCommTax, Me.gccSubAgentCode, Me.gccFundCode, Me.gccAgentCommIncTax, Me.gccBusisnessType})
        Me.gvPmtTranDetails.GridControl = Me.gcPmtTranDetails
        Me.gvPmtTranDetails.GroupCount = 2
        Me.gvPmtTranDetails.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TotalSalesComm", Me.gccTotalComm, "{0:N2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "OverrideComm", Me.gccAgentComm, "{0:N2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SubAgentSalesComm", Me.gccGrossComm, "{0:N2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SubAgentSales", Me.gccAUM, "{0:N2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "OverrideCommTax", Me.gccAgentCommTax, "{0:N2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CommIncTax", Me.gccAgentCommIncTax, "{0:N2}")})
        Me.gvPmtTranDetails.Name = "gvPmtTranDetails"
        Me.gvPmtTranDetails.OptionsBehavior.Editable = False
        Me.gvPmtTranDetails.OptionsView.ColumnAutoWidth = False
        Me.gvPmtTranDetails.OptionsView.ShowFooter = True
        Me.gvPmtTranDetails.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gccBusisnessType, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gccSubAgentName, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'gccID
        '
        Me.gccID.Caption = "ID"
        Me.gccID.FieldName = "qOverrideID"
        Me.gccID.MinWidth = 25
        Me.gccID.Name = "gccID"
        Me.gccID.Visible = True
        Me.gccID.VisibleIndex = 0
        Me.gccID.Width = 94
        '
        'gccPaidStatus
        '
        Me.gccPaidStatus.Caption = "Payment Status"
        Me.gccPaidStatus.FieldName = "PaidStatus"
        Me.gccPaidStatus.MinWidth = 25
        Me.gccPaidStatus.Name = "gccPaidStatus"
        Me.gccPaidStatus.Visible = True
        Me.gccPaidStatus.VisibleIndex = 1
        Me.gccPaidStatus.Width = 94
        '
        'gccCloseDate
        '
        Me.gccCloseDate.Caption = "Close Date"
        Me.gccCloseDate.FieldName = "CloseDate"
        Me.gccCloseDate.MinWidth = 25
        Me.gccCloseDate.Name = "gccCloseDate"
        Me.gccCloseDate.Visible = True
        Me.gccCloseDate.VisibleIndex = 2
        Me.gccCloseDate.Width = 94
        '
        'gccEventID
        '
        Me.gccEventID.Caption = "Tran. ID"
        Me.gccEventID.FieldName = "qEventTrxID"
        Me.gccEventID.MinWidth = 25
        Me.gccEventID.Name = "gccEventID"
        Me.gccEventID.Visible = True
        Me.gccEventID.VisibleIndex = 3
        Me.gccEventID.Width = 94
        '
        'gccAgentCode
        '
        Me.gccAgentCode.Caption = "Agent Code"
        Me.gccAgentCode.FieldName = "qAgentCode"
        Me.gccAgentCode.MinWidth = 25
        Me.gccAgentCode.Name = "gccAgentCode"
        Me.gccAgentCode.Visible = True
        Me.gccAgentCode.VisibleIndex = 4
        Me.gccAgentCode.Width = 94
        '
        'gccAgentName
        '
        Me.gccAgentName.Caption = "Agent Name"
        Me.gccAgentName.FieldName = "AgentName"
        Me.gccAgentName.MinWidth = 25
        Me.gccAgentName.Name = "gccAgentName"
        Me.gccAgentName.Visible = True
        Me.gccAgentName.VisibleIndex = 5
        Me.gccAgentName.Width = 94
        '
        'gccCommAssetClass
        '
        Me.gccCommAssetClass.Caption = "Commission Class"
        Me.gccCommAssetClass.FieldName = "CommAssetClassDesc"
        Me.gccCommAssetClass.MinWidth = 25
        Me.gccCommAssetClass.Name = "gccCommAssetClass"
        Me.gccCommAssetClass.Visible = True
        Me.gccCommAssetClass.VisibleIndex = 6
        Me.gccCommAssetClass.Width = 116
        '
        'gccSubAgentName
        '
        Me.gccSubAgentName.Caption = "Sales Agent"
        Me.gccSubAgentName.FieldName = "SubAgentName"
        Me.gccSubAgentName.MinWidth = 25
        Me.gccSubAgentName.Name = "gccSubAgentName"
        Me.gccSubAgentName.Visible = True
        Me.gccSubAgentName.VisibleIndex = 4
        Me.gccSubAgentName.Width = 94
        '
        'gccReferenceNo
        '
        Me.gccReferenceNo.Caption = "Policy | Port. Fund Code"
        Me.gccReferenceNo.FieldName = "ReferenceNo"
        Me.gccReferenceNo.MinWidth = 25
        Me.gccReferenceNo.Name = "gccReferenceNo"
        Me.gccReferenceNo.Visible = True
        Me.gccReferenceNo.VisibleIndex = 7
        Me.gccReferenceNo.Width = 94
        '
        'gccFundName
        '
        Me.gccFundName.Caption = "Port. Fund Name"
        Me.gccFundName.FieldName = "FundName"
        Me.gccFundName.MinWidth = 25
        Me.gccFundName.Name = "gccFundName"
        Me.gccFundName.Visible = True
        Me.gccFundName.VisibleIndex = 8
        Me.gccFundName.Width = 94
        '
        'gccStockName
        '
        Me.gccStockName.Caption = "Stock Name"
        Me.gccStockName.FieldName = "StockName"
        Me.gccStockName.MinWidth = 25
        Me.gccStockName.Name = "gccStockName"
        Me.gccStockName.Visible = True
        Me.gccStockName.VisibleIndex = 9
        Me.gccStockName.Width = 94
        '
        'gccCurrencyCode
        '
        Me.gccCurrencyCode.Caption = "Currency"
        Me.gccCurrencyCode.FieldName = "qCurrencyCode"
        Me.gccCurrencyCode.MinWidth = 25
        Me.gccCurrencyCode.Name = "gccCurrencyCode"
        Me.gccCurrencyCode.Width = 94
        '
        'gccCovenantCode
        '
        Me.gccCovenantCode.Caption = "Covenant Code"
        Me.gccCovenantCode.FieldName = "CovenantCode"
        Me.gccCovenantCode.MinWidth = 25
        Me.gccCovenantCode.Name = "gccCovenantCode"
        Me.gccCovenantCode.Visible = True
        Me.gccCovenantCode.VisibleIndex = 10
        Me.gccCovenantCode.Width = 94
        '
        'gccUploadFileName
        '
        Me.gccUploadFileName.Caption = "CADI File"
        Me.gccUploadFileName.FieldName = "UploadFileName"
        Me.gccUploadFileName.MinWidth = 25
        Me.gccUploadFileName.Name = "gccUploadFileName"
        Me.gccUploadFileName.Visible = True
        Me.gccUploadFileName.VisibleIndex = 11
        Me.gccUploadFileName.Width = 94
        '
        'gccAUM
        '
        Me.gccAUM.Caption = "AUM"
        Me.gccAUM.DisplayFormat.FormatString = "N2"
        Me.gccAUM.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccAUM.FieldName = "SubAgentSales"
        Me.gccAUM.MinWidth = 25
        Me.gccAUM.Name = "gccAUM"
        Me.gccAUM.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SubAgentSales", "{0:n2}")})
        Me.gccAUM.Visible = True
        Me.gccAUM.VisibleIndex = 12
        Me.gccAUM.Width = 94
        '
        'gccTotalComm
        '
        Me.gccTotalComm.Caption = "Total Comm"
        Me.gccTotalComm.DisplayFormat.FormatString = "N2"
        Me.gccTotalComm.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccTotalComm.FieldName = "TotalSalesComm"
        Me.gccTotalComm.MinWidth = 25
        Me.gccTotalComm.Name = "gccTotalComm"
        Me.gccTotalComm.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TotalSalesComm", "{0:n2}")})
        Me.gccTotalComm.Visible = True
        Me.gccTotalComm.VisibleIndex = 13
        Me.gccTotalComm.Width = 94
        '
        'gccAgencySharingRate
        '
        Me.gccAgencySharingRate.Caption = "Agency Sharing Rate"
        Me.gccAgencySharingRate.DisplayFormat.FormatString = "p2"
        Me.gccAgencySharingRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccAgencySharingRate.FieldName = "AgencySharingRate"
        Me.gccAgencySharingRate.MinWidth = 25
        Me.gccAgencySharingRate.Name = "gccAgencySharingRate"
        Me.gccAgencySharingRate.Visible = True
        Me.gccAgencySharingRate.VisibleIndex = 14
        Me.gccAgencySharingRate.Width = 94
        '
        'gccNetAgentRate
        '
        Me.gccNetAgentRate.Caption = "Net Agent Rate"
        Me.gccNetAgentRate.DisplayFormat.FormatString = "p2"
        Me.gccNetAgentRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccNetAgentRate.FieldName = "NetAgentRate"
        Me.gccNetAgentRate.MinWidth = 25
        Me.gccNetAgentRate.Name = "gccNetAgentRate"
        Me.gccNetAgentRate.Visible = True
        Me.gccNetAgentRate.VisibleIndex = 15
        Me.gccNetAgentRate.Width = 94
        '
        'gccGrossComm
        '
        Me.gccGrossComm.Caption = "Agent Gross Commission"
        Me.gccGrossComm.DisplayFormat.FormatString = "N2"
        Me.gccGrossComm.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccGrossComm.FieldName = "SubAgentSalesComm"
        Me.gccGrossComm.MinWidth = 25
        Me.gccGrossComm.Name = "gccGrossComm"
        Me.gccGrossComm.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SubAgentSalesComm", "{0:n2}")})
        Me.gccGrossComm.Visible = True
        Me.gccGrossComm.VisibleIndex = 16
        Me.gccGrossComm.Width = 94
        '
        'gccOverrideRate
        '
        Me.gccOverrideRate.Caption = "Agent Comm. Rate"
        Me.gccOverrideRate.DisplayFormat.FormatString = "#,##0.00%"
        Me.gccOverrideRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccOverrideRate.FieldName = "OverrideRate"
        Me.gccOverrideRate.MinWidth = 25
        Me.gccOverrideRate.Name = "gccOverrideRate"
        Me.gccOverrideRate.Visible = True
        Me.gccOverrideRate.VisibleIndex = 17
        Me.gccOverrideRate.Width = 94
        '
        'gccAgentComm
        '
        Me.gccAgentComm.Caption = "Comm before Tax"
        Me.gccAgentComm.DisplayFormat.FormatString = "N2"
        Me.gccAgentComm.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccAgentComm.FieldName = "OverrideComm"
        Me.gccAgentComm.MinWidth = 25
        Me.gccAgentComm.Name = "gccAgentComm"
        Me.gccAgentComm.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "OverrideComm", "{0:n2}")})
        Me.gccAgentComm.Visible = True
        Me.gccAgentComm.VisibleIndex = 18
        Me.gccAgentComm.Width = 94
        '
        'gccAgentCommTax
        '
        Me.gccAgentCommTax.Caption = "Tax"
        Me.gccAgentCommTax.DisplayFormat.FormatString = "N2"
        Me.gccAgentCommTax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccAgentCommTax.FieldName = "OverrideCommTax"
        Me.gccAgentCommTax.MinWidth = 25
        Me.gccAgentCommTax.Name = "gccAgentCommTax"
        Me.gccAgentCommTax.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "OverrideCommTax", "{0:n2}")})
        Me.gccAgentCommTax.Visible = True
        Me.gccAgentCommTax.VisibleIndex = 19
        Me.gccAgentCommTax.Width = 94
        '
        'gccSubAgentCode
        '
        Me.gccSubAgentCode.Caption = "Sales Agent"
        Me.gccSubAgentCode.FieldName = "qSubAgentcode"
        Me.gccSubAgentCode.MinWidth = 25
        Me.gccSubAgentCode.Name = "gccSubAgentCode"
        Me.gccSubAgentCode.Width = 94
        '
        'gccFundCode
        '
        Me.gccFundCode.Caption = "Port. Fund Code"
        Me.gccFundCode.FieldName = "qFundCode"
        Me.gccFundCode.MinWidth = 25
        Me.gccFundCode.Name = "gccFundCode"
        Me.gccFundCode.Width = 94
        '
        'gccAgentCommIncTax
        '
        Me.gccAgentCommIncTax.Caption = "Comm Inc Tax"
        Me.gccAgentCommIncTax.DisplayFormat.FormatString = "n2"
        Me.gccAgentCommIncTax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccAgentCommIncTax.FieldName = "CommIncTax"
        Me.gccAgentCommIncTax.MinWidth = 25
        Me.gccAgentCommIncTax.Name = "gccAgentCommIncTax"
        Me.gccAgentCommIncTax.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CommIncTax", "{0:n2}")})
        Me.gccAgentCommIncTax.Visible = True
        Me.gccAgentCommIncTax.VisibleIndex = 20
        Me.gccAgentCommIncTax.Width = 94
        '
        'gccBusisnessType
        '
        Me.gccBusisnessType.Caption = "Business Type"
        Me.gccBusisnessType.FieldName = "BusinessType"
        Me.gccBusisnessType.MinWidth = 25
        Me.gccBusisnessType.Name = "gccBusisnessType"
        Me.gccBusisnessType.Visible = True
        Me.gccBusisnessType.VisibleIndex = 18
        Me.gccBusisnessType.Width = 94
        '
        'chkEdit
        '
        Me.chkEdit.AutoHeight = False
        Me.chkEdit.Name = "chkEdit"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.btnExcel)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 613)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1452, 75)
        Me.PanelControl1.TabIndex = 20
        '
        'btnExcel
        '
        Me.btnExcel.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnExcel.ImageOptions.Image = My.Resources.Resources.Fendaren_Excel
        Me.btnExcel.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnExcel.Location = New System.Drawing.Point(1340, 2)
        Me.btnExcel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(110, 71)
        ToolTipTitleItem6.Text = "List Agent Account Commission"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Click to list Agent Commission Amount Earned and Paid"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.btnExcel.SuperTip = SuperToolTip6
        Me.btnExcel.TabIndex = 6
        Me.btnExcel.Text = "Excel"
        '
        'FormRAGAgentPaymentDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1452, 688)
        Me.Controls.Add(Me.grpAgentPmtTran)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.pHeader)
        Me.Name = "FormRAGAgentPaymentDetails"
        Me.Text = "FormRAGAgentPaymentDetails"
        Me.pHeader.ResumeLayout(False)
        Me.pHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpAgentPmtTran, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpAgentPmtTran.ResumeLayout(False)
        CType(Me.gcPmtTranDetails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvPmtTranDetails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pHeader As Panel
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LblHeaderDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpAgentPmtTran As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcPmtTranDetails As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvPmtTranDetails As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents chkEdit As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents gccID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCloseDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccEventID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCommAssetClass As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCurrencyCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAUM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccTotalComm As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccGrossComm As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccOverrideRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAgentComm As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnExcel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gccAgentCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAgentName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFundName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccStockName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccReferenceNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAgentCommTax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAgencySharingRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccSubAgentCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccSubAgentName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccUploadFileName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCovenantCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccNetAgentRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAgentCommIncTax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccBusisnessType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccPaidStatus As DevExpress.XtraGrid.Columns.GridColumn
End Class
