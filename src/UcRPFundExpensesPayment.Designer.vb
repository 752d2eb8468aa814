Partial Class UcRPFundExpensesPayment
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRPFundExpensesPayment))
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.dvpMainList = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.gcFundExpensesPaymentListing = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.GCExpPmtTrn = New DevExpress.XtraGrid.GridControl()
        Me.GvEXPPmtTrn = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GcSelect = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcUploadStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcPaymentID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcInvoiceDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcPaymentDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcPaymentPeriod = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcExpType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcPayeeCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcInvoiceNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcPVExpTypeDesc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcExtraDesc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcPayeeBankAccNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcPayeeBankAccName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcPayeeBankCPCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcPayeeEmail = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcAccruCurr = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcPayCurr = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcPaymentMode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.GcMngRebate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.GcOPE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcSST_GST = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcSST_GSTRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcTotalAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcUploadFlag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcGenPVFlag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcExMJFlag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcCancelDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcCancelBy = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcPrintDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcPrintBy = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcKeyInDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcKeyInBy = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcToCancel = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmbCurr = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.cmbPmtType = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.cmbPmtRecType = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.cmbTaxCode = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.cmbCP = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.pcButtonBottom = New DevExpress.XtraEditors.PanelControl()
        Me.btnFEPTranApproval = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExport = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDownloadBU = New DevExpress.XtraEditors.SimpleButton()
        Me.btnFEPBatchUpload = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNewEntry = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.cmbExpType = New FendarenControls.FendarenLookUpEdit()
        Me.lblExpType = New DevExpress.XtraEditors.LabelControl()
        Me.lblReminder = New DevExpress.XtraEditors.LabelControl()
        Me.chkAllSelect = New DevExpress.XtraEditors.CheckEdit()
        Me.lblSubStatus = New DevExpress.XtraEditors.LabelControl()
        Me.RgrpSubStatus = New DevExpress.XtraEditors.RadioGroup()
        Me.lblSubDateUntil = New DevExpress.XtraEditors.LabelControl()
        Me.lblSubDateFrom = New DevExpress.XtraEditors.LabelControl()
        Me.dtSubEndDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtSubDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblSubDate = New DevExpress.XtraEditors.LabelControl()
        Me.btnSubClear = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSubSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.SaveFile = New System.Windows.Forms.SaveFileDialog()
        CType(Me.dvpMainList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcFundExpensesPaymentListing, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcFundExpensesPaymentListing.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.GCExpPmtTrn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GvEXPPmtTrn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCurr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPmtType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPmtRecType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTaxCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcButtonBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcButtonBottom.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.cmbExpType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAllSelect.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RgrpSubStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtSubEndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtSubEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtSubDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtSubDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.Text = "NotifyIcon1"
        Me.NotifyIcon1.Visible = True
        '
        'gcFundExpensesPaymentListing
        '
        Me.gcFundExpensesPaymentListing.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcFundExpensesPaymentListing.AppearanceCaption.Options.UseFont = True
        Me.gcFundExpensesPaymentListing.Controls.Add(Me.PanelControl2)
        Me.gcFundExpensesPaymentListing.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcFundExpensesPaymentListing.Location = New System.Drawing.Point(0, 0)
        Me.gcFundExpensesPaymentListing.Margin = New System.Windows.Forms.Padding(4)
        Me.gcFundExpensesPaymentListing.Name = "gcFundExpensesPaymentListing"
        Me.gcFundExpensesPaymentListing.Size = New System.Drawing.Size(1477, 890)
        Me.gcFundExpensesPaymentListing.TabIndex = 7
        Me.gcFundExpensesPaymentListing.Text = "gcFundExpensesPaymentListing"
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.PanelControl3)
        Me.PanelControl2.Controls.Add(Me.pcButtonBottom)
        Me.PanelControl2.Controls.Add(Me.PanelControl1)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(2, 34)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1473, 854)
        Me.PanelControl2.TabIndex = 2
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.GCExpPmtTrn)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(0, 300)
        Me.PanelControl3.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1473, 466)
        Me.PanelControl3.TabIndex = 13
        '
        'GCExpPmtTrn
        '
        Me.GCExpPmtTrn.Cursor = System.Windows.Forms.Cursors.Default
        Me.GCExpPmtTrn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GCExpPmtTrn.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4)
        Me.GCExpPmtTrn.Location = New System.Drawing.Point(0, 0)
        Me.GCExpPmtTrn.MainView = Me.GvEXPPmtTrn
        Me.GCExpPmtTrn.Margin = New System.Windows.Forms.Padding(4)
        Me.GCExpPmtTrn.Name = "GCExpPmtTrn"
        Me.GCExpPmtTrn.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.cmbCurr, Me.cmbPmtType, Me.cmbPmtRecType, Me.RepositoryItemCalcEdit1, Me.RepositoryItemCalcEdit2, Me.cmbTaxCode, Me.cmbCP})
        Me.GCExpPmtTrn.Size = New System.Drawing.Size(1473, 466)
        Me.GCExpPmtTrn.TabIndex = 17
        Me.GCExpPmtTrn.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GvEXPPmtTrn})
        '
        'GvEXPPmtTrn
        '
        Me.GvEXPPmtTrn.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GcSelect, Me.GcUploadStatus, Me.GcPaymentID, Me.GcInvoiceDate, Me.GcPaymentDate, Me.GcPaymentPeriod, Me.GcFundCode, Me.GcExpType, Me.GcPayeeCode, Me.GcInvoiceNo, Me.GcPVExpTypeDesc, Me.GcExtraDesc, Me.GcPayeeBankAccNo, Me.GcPayeeBankAccName, Me.GcPayeeBankCPCode, Me.GcPayeeEmail, Me.GcAccruCurr, Me.GcPayCurr, Me.GcPaymentMode, Me.GcAmount, Me.GcMngRebate, Me.GcOPE, Me.GcSST_GST, Me.GcSST_GSTRate, Me.GcTotalAmount, Me.GcUploadFlag, Me.GcGenPVFlag, Me.GcExMJFlag, Me.GcCancelDate, Me.GcCancelBy, Me.GcPrintDate, Me.GcPrintBy, Me.GcKeyInDate, Me.GcKeyInBy, Me.GcToCancel})
        Me.GvEXPPmtTrn.DetailHeight = 512
        Me.GvEXPPmtTrn.GridControl = Me.GCExpPmtTrn
        Me.GvEXPPmtTrn.Name = "GvEXPPmtTrn"
        Me.GvEXPPmtTrn.OptionsCustomization.AllowColumnMoving = False
        Me.GvEXPPmtTrn.OptionsEditForm.PopupEditFormWidth = 1200
        Me.GvEXPPmtTrn.OptionsView.ColumnAutoWidth = False
        Me.GvEXPPmtTrn.OptionsView.ShowFooter = True
        Me.GvEXPPmtTrn.OptionsView.ShowGroupPanel = False
        '
        'GcSelect
        '
        Me.GcSelect.Caption = "GcSelect"
        Me.GcSelect.FieldName = "Selection"
        Me.GcSelect.MinWidth = 30
        Me.GcSelect.Name = "GcSelect"
        Me.GcSelect.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.GcSelect.Visible = True
        Me.GcSelect.VisibleIndex = 0
        Me.GcSelect.Width = 112
        '
        'GcUploadStatus
        '
        Me.GcUploadStatus.Caption = "GcUploadStatus"
        Me.GcUploadStatus.FieldName = "UploadStatus"
        Me.GcUploadStatus.MinWidth = 30
        Me.GcUploadStatus.Name = "GcUploadStatus"
        Me.GcUploadStatus.OptionsColumn.AllowEdit = False
        Me.GcUploadStatus.Visible = True
        Me.GcUploadStatus.VisibleIndex = 1
        Me.GcUploadStatus.Width = 112
        '
        'GcPaymentID
        '
        Me.GcPaymentID.Caption = "GcPaymentID"
        Me.GcPaymentID.FieldName = "qPaymentID"
        Me.GcPaymentID.MinWidth = 30
        Me.GcPaymentID.Name = "GcPaymentID"
        Me.GcPaymentID.OptionsColumn.AllowEdit = False
        Me.GcPaymentID.Visible = True
        Me.GcPaymentID.VisibleIndex = 2
        Me.GcPaymentID.Width = 112
        '
        'GcInvoiceDate
        '
        Me.GcInvoiceDate.Caption = "GcInvoiceDate"
        Me.GcInvoiceDate.FieldName = "InvoiceDate"
        Me.GcInvoiceDate.MinWidth = 30
        Me.GcInvoiceDate.Name = "GcInvoiceDate"
        Me.GcInvoiceDate.OptionsColumn.AllowEdit = False
        Me.GcInvoiceDate.Visible = True
        Me.GcInvoiceDate.VisibleIndex = 3
        Me.GcInvoiceDate.Width = 112
        '
        'GcPaymentDate
        '
        Me.GcPaymentDate.Caption = "GcPaymentDate"
        Me.GcPaymentDate.FieldName = "PaymentDate"
        Me.GcPaymentDate.MinWidth = 30
        Me.GcPaymentDate.Name = "GcPaymentDate"
        Me.GcPaymentDate.OptionsColumn.AllowEdit = False
        Me.GcPaymentDate.Visible = True
        Me.GcPaymentDate.VisibleIndex = 4
        Me.GcPaymentDate.Width = 112
        '
        'GcPaymentPeriod
        '
        Me.GcPaymentPeriod.Caption = "GcPaymentPeriod"
        Me.GcPaymentPeriod.FieldName = "PaymentDesc"
        Me.GcPaymentPeriod.MinWidth = 30
        Me.GcPaymentPeriod.Name = "GcPaymentPeriod"
        Me.GcPaymentPeriod.OptionsColumn.AllowEdit = False
        Me.GcPaymentPeriod.Width = 112
        '
        'GcFundCode
        '
        Me.GcFundCode.Caption = "GcFundCode"
        Me.GcFundCode.FieldName = "qFundCode"
        Me.GcFundCode.MinWidth = 30
        Me.GcFundCode.Name = "GcFundCode"
        Me.GcFundCode.OptionsColumn.AllowEdit = False
        Me.GcFundCode.Visible = True
        Me.GcFundCode.VisibleIndex = 5
        Me.GcFundCode.Width = 112
        '
        'GcExpType
        '
        Me.GcExpType.Caption = "GcExpType"
        Me.GcExpType.FieldName = "qExpType"
        Me.GcExpType.MinWidth = 30
        Me.GcExpType.Name = "GcExpType"
        Me.GcExpType.OptionsColumn.AllowEdit = False
        Me.GcExpType.Visible = True
        Me.GcExpType.VisibleIndex = 6
        '
        'GcPayeeCode
        '
        Me.GcPayeeCode.Caption = "GcPayeeCode"
        Me.GcPayeeCode.FieldName = "qPayeeCode"
        Me.GcPayeeCode.MinWidth = 30
        Me.GcPayeeCode.Name = "GcPayeeCode"
        Me.GcPayeeCode.OptionsColumn.AllowEdit = False
        Me.GcPayeeCode.Visible = True
        Me.GcPayeeCode.VisibleIndex = 7
        '
        'GcInvoiceNo
        '
        Me.GcInvoiceNo.Caption = "GcInvoiceNo"
        Me.GcInvoiceNo.FieldName = "InvoiceNo"
        Me.GcInvoiceNo.MinWidth = 30
        Me.GcInvoiceNo.Name = "GcInvoiceNo"
        Me.GcInvoiceNo.OptionsColumn.AllowEdit = False
        Me.GcInvoiceNo.Visible = True
        Me.GcInvoiceNo.VisibleIndex = 8
        '
        'GcPVExpTypeDesc
        '
        Me.GcPVExpTypeDesc.Caption = "GcPVExpTypeDesc"
        Me.GcPVExpTypeDesc.FieldName = "PVExpTypeDesc"
        Me.GcPVExpTypeDesc.MinWidth = 30
        Me.GcPVExpTypeDesc.Name = "GcPVExpTypeDesc"
        Me.GcPVExpTypeDesc.OptionsColumn.AllowEdit = False
        Me.GcPVExpTypeDesc.Visible = True
        Me.GcPVExpTypeDesc.VisibleIndex = 9
        '
        'GcExtraDesc
        '
        Me.GcExtraDesc.Caption = "GcExtraDesc"
        Me.GcExtraDesc.FieldName = "ExtraDesc"
        Me.GcExtraDesc.MinWidth = 30
        Me.GcExtraDesc.Name = "GcExtraDesc"
        Me.GcExtraDesc.OptionsColumn.AllowEdit = False
        Me.GcExtraDesc.Visible = True
        Me.GcExtraDesc.VisibleIndex = 10
        '
        'GcPayeeBankAccNo
        '
        Me.GcPayeeBankAccNo.Caption = "GcPayeeBankAccNo"
        Me.GcPayeeBankAccNo.FieldName = "PayeeBankAccNo"
        Me.GcPayeeBankAccNo.MinWidth = 30
        Me.GcPayeeBankAccNo.Name = "GcPayeeBankAccNo"
        Me.GcPayeeBankAccNo.OptionsColumn.AllowEdit = False
        Me.GcPayeeBankAccNo.Visible = True
        Me.GcPayeeBankAccNo.VisibleIndex = 11
        '
        'GcPayeeBankAccName
        '
        Me.GcPayeeBankAccName.Caption = "GcPayeeBankAccName"
        Me.GcPayeeBankAccName.FieldName = "PayeeBankAccName"
        Me.GcPayeeBankAccName.MinWidth = 30
        Me.GcPayeeBankAccName.Name = "GcPayeeBankAccName"
        Me.GcPayeeBankAccName.OptionsColumn.AllowEdit = False
        Me.GcPayeeBankAccName.Visible = True
        Me.GcPayeeBankAccName.VisibleIndex = 12
        '
        'GcPayeeBankCPCode
        '
        Me.GcPayeeBankCPCode.Caption = "GcPayeeBankCPCode"
        Me.GcPayeeBankCPCode.FieldName = "PayeeBankCPCode"
        Me.GcPayeeBankCPCode.MinWidth = 30
        Me.GcPayeeBankCPCode.Name = "GcPayeeBankCPCode"
        Me.GcPayeeBankCPCode.OptionsColumn.AllowEdit = False
        Me.GcPayeeBankCPCode.Visible = True
        Me.GcPayeeBankCPCode.VisibleIndex = 13
        Me.GcPayeeBankCPCode.Width = 112
        '
        'GcPayeeEmail
        '
        Me.GcPayeeEmail.Caption = "GcPayeeEmail"
        Me.GcPayeeEmail.FieldName = "PayeeEmail"
        Me.GcPayeeEmail.MinWidth = 30
        Me.GcPayeeEmail.Name = "GcPayeeEmail"
        Me.GcPayeeEmail.OptionsColumn.AllowEdit = False
        Me.GcPayeeEmail.Visible = True
        Me.GcPayeeEmail.VisibleIndex = 14
        Me.GcPayeeEmail.Width = 112
        '
        'GcAccruCurr
        '
        Me.GcAccruCurr.Caption = "GcAccruCurr"
        Me.GcAccruCurr.FieldName = "AccrualCurrency"
        Me.GcAccruCurr.MinWidth = 30
        Me.GcAccruCurr.Name = "GcAccruCurr"
        Me.GcAccruCurr.OptionsColumn.AllowEdit = False
        Me.GcAccruCurr.Visible = True
        Me.GcAccruCurr.VisibleIndex = 15
        Me.GcAccruCurr.Width = 112
        '
        'GcPayCurr
        '
        Me.GcPayCurr.Caption = "GcPayCurr"
        Me.GcPayCurr.FieldName = "PayCurrency"
        Me.GcPayCurr.MinWidth = 30
        Me.GcPayCurr.Name = "GcPayCurr"
        Me.GcPayCurr.OptionsColumn.AllowEdit = False
        Me.GcPayCurr.Visible = True
        Me.GcPayCurr.VisibleIndex = 16
        Me.GcPayCurr.Width = 112
        '
        'GcPaymentMode
        '
        Me.GcPaymentMode.Caption = "GcPaymentMode"
        Me.GcPaymentMode.FieldName = "PaymentMode"
        Me.GcPaymentMode.MinWidth = 30
        Me.GcPaymentMode.Name = "GcPaymentMode"
        Me.GcPaymentMode.OptionsColumn.AllowEdit = False
        Me.GcPaymentMode.Visible = True
        Me.GcPaymentMode.VisibleIndex = 17
        '
        'GcAmount
        '
        Me.GcAmount.Caption = "GcAmount"
        Me.GcAmount.ColumnEdit = Me.RepositoryItemCalcEdit1
        Me.GcAmount.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GcAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GcAmount.FieldName = "Amount"
        Me.GcAmount.MinWidth = 30
        Me.GcAmount.Name = "GcAmount"
        Me.GcAmount.OptionsColumn.AllowEdit = False
        Me.GcAmount.Visible = True
        Me.GcAmount.VisibleIndex = 18
        Me.GcAmount.Width = 112
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'GcMngRebate
        '
        Me.GcMngRebate.Caption = "GcMngRebate"
        Me.GcMngRebate.ColumnEdit = Me.RepositoryItemCalcEdit2
        Me.GcMngRebate.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GcMngRebate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GcMngRebate.FieldName = "MngRebate"
        Me.GcMngRebate.MinWidth = 30
        Me.GcMngRebate.Name = "GcMngRebate"
        Me.GcMngRebate.OptionsColumn.AllowEdit = False
        Me.GcMngRebate.Visible = True
        Me.GcMngRebate.VisibleIndex = 19
        Me.GcMngRebate.Width = 112
        '
        'RepositoryItemCalcEdit2
        '
        Me.RepositoryItemCalcEdit2.AutoHeight = False
        Me.RepositoryItemCalcEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit2.Name = "RepositoryItemCalcEdit2"
        '
        'GcOPE
        '
        Me.GcOPE.Caption = "GcOPE"
        Me.GcOPE.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GcOPE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GcOPE.FieldName = "OPE"
        Me.GcOPE.MinWidth = 30
        Me.GcOPE.Name = "GcOPE"
        Me.GcOPE.OptionsColumn.AllowEdit = False
        Me.GcOPE.Visible = True
        Me.GcOPE.VisibleIndex = 20
        '
        'GcSST_GST
        '
        Me.GcSST_GST.Caption = "GcSST_GST"
        Me.GcSST_GST.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GcSST_GST.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GcSST_GST.FieldName = "SST_GST"
        Me.GcSST_GST.MinWidth = 30
        Me.GcSST_GST.Name = "GcSST_GST"
        Me.GcSST_GST.OptionsColumn.AllowEdit = False
        Me.GcSST_GST.Visible = True
        Me.GcSST_GST.VisibleIndex = 21
        '
        'GcSST_GSTRate
        '
        Me.GcSST_GSTRate.Caption = "GcSST_GSTRate"
        Me.GcSST_GSTRate.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GcSST_GSTRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GcSST_GSTRate.FieldName = "SST_GSTRate"
        Me.GcSST_GSTRate.MinWidth = 30
        Me.GcSST_GSTRate.Name = "GcSST_GSTRate"
        Me.GcSST_GSTRate.OptionsColumn.AllowEdit = False
        Me.GcSST_GSTRate.Visible = True
        Me.GcSST_GSTRate.VisibleIndex = 22
        '
        'GcTotalAmount
        '
        Me.GcTotalAmount.Caption = "GcTotalAmount"
        Me.GcTotalAmount.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GcTotalAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GcTotalAmount.FieldName = "TotalAmount"
        Me.GcTotalAmount.MinWidth = 30
        Me.GcTotalAmount.Name = "GcTotalAmount"
        Me.GcTotalAmount.OptionsColumn.AllowEdit = False
        Me.GcTotalAmount.Visible = True
        Me.GcTotalAmount.VisibleIndex = 23
        '
        'GcUploadFlag
        '
        Me.GcUploadFlag.Caption = "GcUploadFlag"
        Me.GcUploadFlag.FieldName = "UploadFlag"
        Me.GcUploadFlag.MinWidth = 30
        Me.GcUploadFlag.Name = "GcUploadFlag"
        Me.GcUploadFlag.OptionsColumn.AllowEdit = False
        Me.GcUploadFlag.Visible = True
        Me.GcUploadFlag.VisibleIndex = 24
        '
        'GcGenPVFlag
        '
        Me.GcGenPVFlag.Caption = "GcGenPVFlag"
        Me.GcGenPVFlag.FieldName = "GenPVFlag"
        Me.GcGenPVFlag.MinWidth = 30
        Me.GcGenPVFlag.Name = "GcGenPVFlag"
        Me.GcGenPVFlag.OptionsColumn.AllowEdit = False
        '
        'GcExMJFlag
        '
        Me.GcExMJFlag.Caption = "GcExMJFlag"
        Me.GcExMJFlag.FieldName = "ExMJFlag"
        Me.GcExMJFlag.MinWidth = 30
        Me.GcExMJFlag.Name = "GcExMJFlag"
        Me.GcExMJFlag.OptionsColumn.AllowEdit = False
        Me.GcExMJFlag.Width = 112
        '
        'GcCancelDate
        '
        Me.GcCancelDate.Caption = "GcCancelDate"
        Me.GcCancelDate.FieldName = "CancelDate"
        Me.GcCancelDate.MinWidth = 30
        Me.GcCancelDate.Name = "GcCancelDate"
        Me.GcCancelDate.OptionsColumn.AllowEdit = False
        Me.GcCancelDate.Visible = True
        Me.GcCancelDate.VisibleIndex = 25
        Me.GcCancelDate.Width = 112
        '
        'GcCancelBy
        '
        Me.GcCancelBy.Caption = "GcCancelBy"
        Me.GcCancelBy.FieldName = "CancelBy"
        Me.GcCancelBy.MinWidth = 30
        Me.GcCancelBy.Name = "GcCancelBy"
        Me.GcCancelBy.OptionsColumn.AllowEdit = False
        Me.GcCancelBy.Visible = True
        Me.GcCancelBy.VisibleIndex = 26
        '
        'GcPrintDate
        '
        Me.GcPrintDate.Caption = "GcPrintDate"
        Me.GcPrintDate.FieldName = "PrintDate"
        Me.GcPrintDate.MinWidth = 30
        Me.GcPrintDate.Name = "GcPrintDate"
        Me.GcPrintDate.OptionsColumn.AllowEdit = False
        '
        'GcPrintBy
        '
        Me.GcPrintBy.Caption = "GcPrintBy"
        Me.GcPrintBy.FieldName = "PrintBy"
        Me.GcPrintBy.MinWidth = 30
        Me.GcPrintBy.Name = "GcPrintBy"
        Me.GcPrintBy.OptionsColumn.AllowEdit = False
        '
        'GcKeyInDate
        '
        Me.GcKeyInDate.Caption = "GcKeyInDate"
        Me.GcKeyInDate.FieldName = "KeyInDate"
        Me.GcKeyInDate.MinWidth = 30
        Me.GcKeyInDate.Name = "GcKeyInDate"
        Me.GcKeyInDate.OptionsColumn.AllowEdit = False
        Me.GcKeyInDate.Visible = True
        Me.GcKeyInDate.VisibleIndex = 27
        '
        'GcKeyInBy
        '
        Me.GcKeyInBy.Caption = "GcKeyInBy"
        Me.GcKeyInBy.FieldName = "KeyInBy"
        Me.GcKeyInBy.MinWidth = 30
        Me.GcKeyInBy.Name = "GcKeyInBy"
        Me.GcKeyInBy.OptionsColumn.AllowEdit = False
        Me.GcKeyInBy.Visible = True
        Me.GcKeyInBy.VisibleIndex = 28
        '
        'GcToCancel
        '
        Me.GcToCancel.Caption = "GcToCancel"
        Me.GcToCancel.FieldName = "ToCancel"
        Me.GcToCancel.MinWidth = 30
        Me.GcToCancel.Name = "GcToCancel"
        Me.GcToCancel.Width = 112
        '
        'cmbCurr
        '
        Me.cmbCurr.AutoHeight = False
        Me.cmbCurr.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCurr.Name = "cmbCurr"
        '
        'cmbPmtType
        '
        Me.cmbPmtType.AutoHeight = False
        Me.cmbPmtType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPmtType.Name = "cmbPmtType"
        '
        'cmbPmtRecType
        '
        Me.cmbPmtRecType.AutoHeight = False
        Me.cmbPmtRecType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPmtRecType.Name = "cmbPmtRecType"
        '
        'cmbTaxCode
        '
        Me.cmbTaxCode.AutoHeight = False
        Me.cmbTaxCode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTaxCode.Name = "cmbTaxCode"
        '
        'cmbCP
        '
        Me.cmbCP.AutoHeight = False
        Me.cmbCP.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCP.Name = "cmbCP"
        '
        'pcButtonBottom
        '
        Me.pcButtonBottom.Controls.Add(Me.btnFEPTranApproval)
        Me.pcButtonBottom.Controls.Add(Me.btnExport)
        Me.pcButtonBottom.Controls.Add(Me.btnDownloadBU)
        Me.pcButtonBottom.Controls.Add(Me.btnFEPBatchUpload)
        Me.pcButtonBottom.Controls.Add(Me.btnNewEntry)
        Me.pcButtonBottom.Controls.Add(Me.btnCancel)
        Me.pcButtonBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pcButtonBottom.Location = New System.Drawing.Point(0, 766)
        Me.pcButtonBottom.Margin = New System.Windows.Forms.Padding(4)
        Me.pcButtonBottom.Name = "pcButtonBottom"
        Me.pcButtonBottom.Size = New System.Drawing.Size(1473, 88)
        Me.pcButtonBottom.TabIndex = 18
        '
        'btnFEPTranApproval
        '
        Me.btnFEPTranApproval.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnFEPTranApproval.ImageOptions.Image = My.Resources.Resources.Fendaren_Approval
        Me.btnFEPTranApproval.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnFEPTranApproval.Location = New System.Drawing.Point(612, 2)
        Me.btnFEPTranApproval.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnFEPTranApproval.Name = "btnFEPTranApproval"
        Me.btnFEPTranApproval.Size = New System.Drawing.Size(152, 84)
        Me.btnFEPTranApproval.TabIndex = 13
        Me.btnFEPTranApproval.Text = "btnFEPTranApproval"
        Me.btnFEPTranApproval.Visible = False
        '
        'btnExport
        '
        Me.btnExport.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnExport.ImageOptions.Image = CType(resources.GetObject("btnExport.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExport.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnExport.Location = New System.Drawing.Point(460, 2)
        Me.btnExport.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(152, 84)
        Me.btnExport.TabIndex = 12
        Me.btnExport.Text = "btnExport"
        '
        'btnDownloadBU
        '
        Me.btnDownloadBU.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnDownloadBU.ImageOptions.Image = CType(resources.GetObject("btnDownloadBU.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDownloadBU.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnDownloadBU.Location = New System.Drawing.Point(276, 2)
        Me.btnDownloadBU.Margin = New System.Windows.Forms.Padding(4)
        Me.btnDownloadBU.Name = "btnDownloadBU"
        Me.btnDownloadBU.Size = New System.Drawing.Size(184, 84)
        Me.btnDownloadBU.TabIndex = 11
        Me.btnDownloadBU.Text = "btnDownloadBU"
        '
        'btnFEPBatchUpload
        '
        Me.btnFEPBatchUpload.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnFEPBatchUpload.ImageOptions.Image = CType(resources.GetObject("btnFEPBatchUpload.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFEPBatchUpload.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnFEPBatchUpload.Location = New System.Drawing.Point(144, 2)
        Me.btnFEPBatchUpload.Margin = New System.Windows.Forms.Padding(4)
        Me.btnFEPBatchUpload.Name = "btnFEPBatchUpload"
        Me.btnFEPBatchUpload.Size = New System.Drawing.Size(132, 84)
        Me.btnFEPBatchUpload.TabIndex = 10
        Me.btnFEPBatchUpload.Text = "btnBatchUpload"
        '
        'btnNewEntry
        '
        Me.btnNewEntry.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnNewEntry.ImageOptions.Image = CType(resources.GetObject("btnNewEntry.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNewEntry.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnNewEntry.Location = New System.Drawing.Point(2, 2)
        Me.btnNewEntry.Margin = New System.Windows.Forms.Padding(4)
        Me.btnNewEntry.Name = "btnNewEntry"
        Me.btnNewEntry.Size = New System.Drawing.Size(142, 84)
        Me.btnNewEntry.TabIndex = 9
        Me.btnNewEntry.Text = "btnNewEntry"
        '
        'btnCancel
        '
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnCancel.ImageOptions.Image = CType(resources.GetObject("btnCancel.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCancel.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(1329, 2)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(4)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(142, 84)
        Me.btnCancel.TabIndex = 14
        Me.btnCancel.Text = "btnCancel"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.cmbExpType)
        Me.PanelControl1.Controls.Add(Me.lblExpType)
        Me.PanelControl1.Controls.Add(Me.lblReminder)
        Me.PanelControl1.Controls.Add(Me.chkAllSelect)
        Me.PanelControl1.Controls.Add(Me.lblSubStatus)
        Me.PanelControl1.Controls.Add(Me.RgrpSubStatus)
        Me.PanelControl1.Controls.Add(Me.lblSubDateUntil)
        Me.PanelControl1.Controls.Add(Me.lblSubDateFrom)
        Me.PanelControl1.Controls.Add(Me.dtSubEndDate)
        Me.PanelControl1.Controls.Add(Me.dtSubDate)
        Me.PanelControl1.Controls.Add(Me.lblSubDate)
        Me.PanelControl1.Controls.Add(Me.btnSubClear)
        Me.PanelControl1.Controls.Add(Me.btnSubSearch)
        Me.PanelControl1.Controls.Add(Me.cmbFundCode)
        Me.PanelControl1.Controls.Add(Me.lblFundCode)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1473, 300)
        Me.PanelControl1.TabIndex = 1
        '
        'cmbExpType
        '
        Me.cmbExpType.Location = New System.Drawing.Point(276, 219)
        Me.cmbExpType.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbExpType.Name = "cmbExpType"
        Me.cmbExpType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Search)})
        Me.cmbExpType.Properties.DropDownRows = 8
        Me.cmbExpType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbExpType.Properties.HotTrackItems = False
        Me.cmbExpType.Properties.NullText = ""
        Me.cmbExpType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbExpType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbExpType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbExpType.Size = New System.Drawing.Size(276, 26)
        Me.cmbExpType.TabIndex = 5
        '
        'lblExpType
        '
        Me.lblExpType.Location = New System.Drawing.Point(56, 224)
        Me.lblExpType.Margin = New System.Windows.Forms.Padding(4)
        Me.lblExpType.Name = "lblExpType"
        Me.lblExpType.Size = New System.Drawing.Size(78, 19)
        Me.lblExpType.TabIndex = 23
        Me.lblExpType.Text = "lblExpType"
        '
        'lblReminder
        '
        Me.lblReminder.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReminder.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblReminder.Appearance.Options.UseFont = True
        Me.lblReminder.Appearance.Options.UseForeColor = True
        Me.lblReminder.Location = New System.Drawing.Point(856, 175)
        Me.lblReminder.Margin = New System.Windows.Forms.Padding(4)
        Me.lblReminder.Name = "lblReminder"
        Me.lblReminder.Size = New System.Drawing.Size(124, 24)
        Me.lblReminder.TabIndex = 22
        Me.lblReminder.Text = "lblReminder"
        Me.lblReminder.Visible = False
        '
        'chkAllSelect
        '
        Me.chkAllSelect.Location = New System.Drawing.Point(56, 262)
        Me.chkAllSelect.Margin = New System.Windows.Forms.Padding(4)
        Me.chkAllSelect.Name = "chkAllSelect"
        Me.chkAllSelect.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAllSelect.Properties.Appearance.Options.UseFont = True
        Me.chkAllSelect.Properties.Caption = "chkAllSelect"
        Me.chkAllSelect.Size = New System.Drawing.Size(177, 25)
        Me.chkAllSelect.TabIndex = 8
        '
        'lblSubStatus
        '
        Me.lblSubStatus.Location = New System.Drawing.Point(56, 28)
        Me.lblSubStatus.Margin = New System.Windows.Forms.Padding(4)
        Me.lblSubStatus.Name = "lblSubStatus"
        Me.lblSubStatus.Size = New System.Drawing.Size(87, 19)
        Me.lblSubStatus.TabIndex = 21
        Me.lblSubStatus.Text = "lblSubStatus"
        '
        'RgrpSubStatus
        '
        Me.RgrpSubStatus.Location = New System.Drawing.Point(276, 12)
        Me.RgrpSubStatus.Margin = New System.Windows.Forms.Padding(4)
        Me.RgrpSubStatus.Name = "RgrpSubStatus"
        Me.RgrpSubStatus.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RgrpSubStatus.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        Me.RgrpSubStatus.Properties.Appearance.Options.UseBackColor = True
        Me.RgrpSubStatus.Properties.Appearance.Options.UseFont = True
        Me.RgrpSubStatus.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "All"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Uploaded"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Pending Upload"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Cancelled"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Pending Cancel"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Rejected")})
        Me.RgrpSubStatus.Size = New System.Drawing.Size(548, 89)
        Me.RgrpSubStatus.TabIndex = 1
        '
        'lblSubDateUntil
        '
        Me.lblSubDateUntil.Location = New System.Drawing.Point(160, 151)
        Me.lblSubDateUntil.Margin = New System.Windows.Forms.Padding(4)
        Me.lblSubDateUntil.Name = "lblSubDateUntil"
        Me.lblSubDateUntil.Size = New System.Drawing.Size(109, 19)
        Me.lblSubDateUntil.TabIndex = 18
        Me.lblSubDateUntil.Text = "lblSubDateUntil"
        '
        'lblSubDateFrom
        '
        Me.lblSubDateFrom.Location = New System.Drawing.Point(160, 114)
        Me.lblSubDateFrom.Margin = New System.Windows.Forms.Padding(4)
        Me.lblSubDateFrom.Name = "lblSubDateFrom"
        Me.lblSubDateFrom.Size = New System.Drawing.Size(113, 19)
        Me.lblSubDateFrom.TabIndex = 17
        Me.lblSubDateFrom.Text = "lblSubDateFrom"
        '
        'dtSubEndDate
        '
        Me.dtSubEndDate.EditValue = Nothing
        Me.dtSubEndDate.Location = New System.Drawing.Point(276, 146)
        Me.dtSubEndDate.Margin = New System.Windows.Forms.Padding(4)
        Me.dtSubEndDate.Name = "dtSubEndDate"
        Me.dtSubEndDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtSubEndDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtSubEndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtSubEndDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtSubEndDate.Size = New System.Drawing.Size(276, 26)
        Me.dtSubEndDate.TabIndex = 3
        '
        'dtSubDate
        '
        Me.dtSubDate.EditValue = Nothing
        Me.dtSubDate.Location = New System.Drawing.Point(276, 110)
        Me.dtSubDate.Margin = New System.Windows.Forms.Padding(4)
        Me.dtSubDate.Name = "dtSubDate"
        Me.dtSubDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtSubDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtSubDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtSubDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtSubDate.Size = New System.Drawing.Size(276, 26)
        Me.dtSubDate.TabIndex = 2
        '
        'lblSubDate
        '
        Me.lblSubDate.Location = New System.Drawing.Point(56, 114)
        Me.lblSubDate.Margin = New System.Windows.Forms.Padding(4)
        Me.lblSubDate.Name = "lblSubDate"
        Me.lblSubDate.Size = New System.Drawing.Size(76, 19)
        Me.lblSubDate.TabIndex = 14
        Me.lblSubDate.Text = "lblSubDate"
        '
        'btnSubClear
        '
        Me.btnSubClear.ImageOptions.Image = CType(resources.GetObject("btnSubClear.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSubClear.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnSubClear.Location = New System.Drawing.Point(1008, 44)
        Me.btnSubClear.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSubClear.Name = "btnSubClear"
        Me.btnSubClear.Size = New System.Drawing.Size(142, 110)
        Me.btnSubClear.TabIndex = 7
        Me.btnSubClear.Text = "btnSubClear"
        Me.btnSubClear.Visible = False
        '
        'btnSubSearch
        '
        Me.btnSubSearch.ImageOptions.Image = CType(resources.GetObject("btnSubSearch.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSubSearch.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnSubSearch.Location = New System.Drawing.Point(856, 44)
        Me.btnSubSearch.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSubSearch.Name = "btnSubSearch"
        Me.btnSubSearch.Size = New System.Drawing.Size(142, 110)
        Me.btnSubSearch.TabIndex = 6
        Me.btnSubSearch.Text = "btnSubSearch"
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(276, 183)
        Me.cmbFundCode.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Search)})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(276, 26)
        Me.cmbFundCode.TabIndex = 4
        '
        'lblFundCode
        '
        Me.lblFundCode.Location = New System.Drawing.Point(56, 187)
        Me.lblFundCode.Margin = New System.Windows.Forms.Padding(4)
        Me.lblFundCode.Name = "lblFundCode"
        Me.lblFundCode.Size = New System.Drawing.Size(88, 19)
        Me.lblFundCode.TabIndex = 0
        Me.lblFundCode.Text = "lblFundCode"
        '
        'SaveFile
        '
        Me.SaveFile.DefaultExt = "xls"
        Me.SaveFile.FileName = "Fund Expenses"
        '
        'UcRPFundExpensesPayment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.gcFundExpensesPaymentListing)
        Me.Name = "UcRPFundExpensesPayment"
        Me.Size = New System.Drawing.Size(1477, 890)
        CType(Me.dvpMainList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcFundExpensesPaymentListing, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcFundExpensesPaymentListing.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.GCExpPmtTrn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GvEXPPmtTrn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCurr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPmtType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPmtRecType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTaxCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcButtonBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcButtonBottom.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.cmbExpType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAllSelect.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RgrpSubStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtSubEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtSubEndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtSubDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtSubDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
