Partial Class UCRAAgentPaymentFile
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UCRAAgentPaymentFile))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.gcReverseRepo = New DevExpress.XtraEditors.GroupControl()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.gcAgent = New DevExpress.XtraEditors.GroupControl()
        Me.gcAgentPaymentFile = New DevExpress.XtraGrid.GridControl()
        Me.gvAgentPaymentFile = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvSelect = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.gvqAgentCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvBeneficiaryID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvBeneficiaryName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvBeneficiaryBankAcc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvTrnDesc2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcTrnCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvqCPCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvBICCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvqCurrencyCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvPaymentMode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvPaymentNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvUploadDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvPaymentDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvDebittingBankAcc2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvqTrnCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvVoucherNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcPaymentTypeReference = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcPaymentGroupNameeReference = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvBankAccName2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvPaymentID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvStockName2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.ceChangePayMethod = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.btnGenerate = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.teCorporateID = New DevExpress.XtraEditors.TextEdit()
        Me.cmbBankFormat = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbBatchID = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.ceSelectAll2 = New DevExpress.XtraEditors.CheckEdit()
        Me.btnLoad = New DevExpress.XtraEditors.SimpleButton()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.gcPaymentUpload = New DevExpress.XtraGrid.GridControl()
        Me.gvPaymentUpload = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.gcCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvTrnDesc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcqTrnCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcCPCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcBICCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcCurrencyCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcGroupID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcPaymentType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcPaymentNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcBankAcc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcPayDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcTranID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcVoucherNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcPaymentEntity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvBankAccName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvStockName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvDebittingBankAcc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl7 = New DevExpress.XtraEditors.PanelControl()
        Me.teBatchID = New DevExpress.XtraEditors.TextEdit()
        Me.ceAutoAssign = New DevExpress.XtraEditors.CheckEdit()
        Me.lblBatchID = New DevExpress.XtraEditors.LabelControl()
        Me.btnUpload = New DevExpress.XtraEditors.SimpleButton()
        Me.rgMode = New DevExpress.XtraEditors.RadioGroup()
        Me.btnEnquiry = New DevExpress.XtraEditors.SimpleButton()
        Me.ceSelectAll = New DevExpress.XtraEditors.CheckEdit()
        Me.cmbGrpCode = New FendarenControls.FendarenLookUpEdit()
        Me.deEndDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblGrpCode = New DevExpress.XtraEditors.LabelControl()
        Me.lblEndDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblStartDate = New DevExpress.XtraEditors.LabelControl()
        Me.deStartDate = New DevExpress.XtraEditors.DateEdit()
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.gcSettlement = New DevExpress.XtraGrid.GridControl()
        Me.gvSettlement = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvBankAccName3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvqPaymentID2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.cmbBatchSettle = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.btnSettle = New DevExpress.XtraEditors.SimpleButton()
        Me.CheckEdit1 = New DevExpress.XtraEditors.CheckEdit()
        Me.btnReload = New DevExpress.XtraEditors.SimpleButton()
        Me.gvIDType = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.gcReverseRepo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcReverseRepo.SuspendLayout()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.gcAgent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcAgent.SuspendLayout()
        CType(Me.gcAgentPaymentFile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvAgentPaymentFile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.ceChangePayMethod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teCorporateID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBankFormat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBatchID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceSelectAll2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.gcPaymentUpload, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvPaymentUpload, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl7.SuspendLayout()
        CType(Me.teBatchID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceAutoAssign.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgMode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceSelectAll.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGrpCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deEndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deStartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage3.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.gcSettlement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvSettlement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.cmbBatchSettle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gcReverseRepo
        '
        Me.gcReverseRepo.Controls.Add(Me.XtraTabControl1)
        Me.gcReverseRepo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcReverseRepo.Location = New System.Drawing.Point(0, 0)
        Me.gcReverseRepo.Margin = New System.Windows.Forms.Padding(4)
        Me.gcReverseRepo.Name = "gcReverseRepo"
        Me.gcReverseRepo.Size = New System.Drawing.Size(1755, 981)
        Me.gcReverseRepo.TabIndex = 1
        Me.gcReverseRepo.Text = "Payment File"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(2, 34)
        Me.XtraTabControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage2
        Me.XtraTabControl1.Size = New System.Drawing.Size(1751, 945)
        Me.XtraTabControl1.TabIndex = 28
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2, Me.XtraTabPage3})
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.PanelControl4)
        Me.XtraTabPage2.Controls.Add(Me.PanelControl3)
        Me.XtraTabPage2.Margin = New System.Windows.Forms.Padding(4)
        Me.XtraTabPage2.MaxTabPageWidth = 500
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(1749, 914)
        Me.XtraTabPage2.Text = "Generate Payment File By Batch ID"
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.gcAgent)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl4.Location = New System.Drawing.Point(0, 247)
        Me.PanelControl4.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(1749, 667)
        Me.PanelControl4.TabIndex = 24
        '
        'gcAgent
        '
        Me.gcAgent.Controls.Add(Me.gcAgentPaymentFile)
        Me.gcAgent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcAgent.Location = New System.Drawing.Point(2, 2)
        Me.gcAgent.Margin = New System.Windows.Forms.Padding(4)
        Me.gcAgent.Name = "gcAgent"
        Me.gcAgent.Size = New System.Drawing.Size(1745, 663)
        Me.gcAgent.TabIndex = 2
        Me.gcAgent.Text = "Gridview for Agent Payment"
        '
        'gcAgentPaymentFile
        '
        Me.gcAgentPaymentFile.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcAgentPaymentFile.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4)
        Me.gcAgentPaymentFile.Location = New System.Drawing.Point(2, 34)
        Me.gcAgentPaymentFile.MainView = Me.gvAgentPaymentFile
        Me.gcAgentPaymentFile.Margin = New System.Windows.Forms.Padding(4)
        Me.gcAgentPaymentFile.Name = "gcAgentPaymentFile"
        Me.gcAgentPaymentFile.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1, Me.RepositoryItemCheckEdit4})
        Me.gcAgentPaymentFile.Size = New System.Drawing.Size(1741, 627)
        Me.gcAgentPaymentFile.TabIndex = 0
        Me.gcAgentPaymentFile.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvAgentPaymentFile})
        '
        'gvAgentPaymentFile
        '
        Me.gvAgentPaymentFile.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvSelect, Me.gvqAgentCode, Me.gvIDType, Me.gvBeneficiaryID, Me.gvBeneficiaryName, Me.gvBeneficiaryBankAcc, Me.gvTrnDesc2, Me.gcTrnCode, Me.gvqCPCode, Me.gvBICCode, Me.gvqCurrencyCode, Me.gvAmount, Me.gvPaymentMode, Me.gvPaymentNo, Me.gvUploadDate, Me.gvPaymentDate, Me.gvDebittingBankAcc2, Me.gvqTrnCode, Me.gvVoucherNo, Me.gvStatus, Me.gcPaymentTypeReference, Me.gcPaymentGroupNameeReference, Me.gvBankAccName2, Me.gvPaymentID, Me.gvStockName2})
        Me.gvAgentPaymentFile.DetailHeight = 512
        Me.gvAgentPaymentFile.GridControl = Me.gcAgentPaymentFile
        Me.gvAgentPaymentFile.GroupCount = 2
        Me.gvAgentPaymentFile.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Count, "qFundCode", Me.gvqAgentCode, "n"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Amount", Me.gvAmount, "{0:n2}")})
        Me.gvAgentPaymentFile.Name = "gvAgentPaymentFile"
        Me.gvAgentPaymentFile.OptionsEditForm.PopupEditFormWidth = 1200
        Me.gvAgentPaymentFile.OptionsMenu.ShowGroupSummaryEditorItem = True
        Me.gvAgentPaymentFile.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.gvAgentPaymentFile.OptionsView.ShowFooter = True
        Me.gvAgentPaymentFile.OptionsView.ShowGroupPanel = False
        Me.gvAgentPaymentFile.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gvBankAccName2, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gvStockName2, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'gvSelect
        '
        Me.gvSelect.Caption = "Select"
        Me.gvSelect.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.gvSelect.FieldName = "Select"
        Me.gvSelect.MinWidth = 30
        Me.gvSelect.Name = "gvSelect"
        Me.gvSelect.Visible = True
        Me.gvSelect.VisibleIndex = 0
        Me.gvSelect.Width = 112
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'gvqAgentCode
        '
        Me.gvqAgentCode.Caption = "Code"
        Me.gvqAgentCode.FieldName = "qFundCode"
        Me.gvqAgentCode.MinWidth = 30
        Me.gvqAgentCode.Name = "gvqAgentCode"
        Me.gvqAgentCode.OptionsColumn.AllowEdit = False
        Me.gvqAgentCode.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, DevExpress.Data.SummaryMode.Mixed, "qFundCode", "{0}")})
        Me.gvqAgentCode.Visible = True
        Me.gvqAgentCode.VisibleIndex = 1
        Me.gvqAgentCode.Width = 112
        '
        'gvBeneficiaryID
        '
        Me.gvBeneficiaryID.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvBeneficiaryID.AppearanceCell.Options.UseBackColor = True
        Me.gvBeneficiaryID.Caption = "ID"
        Me.gvBeneficiaryID.FieldName = "BeneficiaryID"
        Me.gvBeneficiaryID.MinWidth = 30
        Me.gvBeneficiaryID.Name = "gvBeneficiaryID"
        Me.gvBeneficiaryID.Visible = True
        Me.gvBeneficiaryID.VisibleIndex = 3
        Me.gvBeneficiaryID.Width = 112
        '
        'gvBeneficiaryName
        '
        Me.gvBeneficiaryName.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvBeneficiaryName.AppearanceCell.Options.UseBackColor = True
        Me.gvBeneficiaryName.Caption = "Name"
        Me.gvBeneficiaryName.FieldName = "BeneficiaryName"
        Me.gvBeneficiaryName.MinWidth = 30
        Me.gvBeneficiaryName.Name = "gvBeneficiaryName"
        Me.gvBeneficiaryName.Visible = True
        Me.gvBeneficiaryName.VisibleIndex = 4
        Me.gvBeneficiaryName.Width = 112
        '
        'gvBeneficiaryBankAcc
        '
        Me.gvBeneficiaryBankAcc.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvBeneficiaryBankAcc.AppearanceCell.Options.UseBackColor = True
        Me.gvBeneficiaryBankAcc.Caption = "Bank Acc"
        Me.gvBeneficiaryBankAcc.FieldName = "BeneficiaryBankAcc"
        Me.gvBeneficiaryBankAcc.MinWidth = 30
        Me.gvBeneficiaryBankAcc.Name = "gvBeneficiaryBankAcc"
        Me.gvBeneficiaryBankAcc.Visible = True
        Me.gvBeneficiaryBankAcc.VisibleIndex = 5
        Me.gvBeneficiaryBankAcc.Width = 112
        '
        'gvTrnDesc2
        '
        Me.gvTrnDesc2.Caption = "Trn Desc"
        Me.gvTrnDesc2.FieldName = "TrnDesc"
        Me.gvTrnDesc2.MinWidth = 30
        Me.gvTrnDesc2.Name = "gvTrnDesc2"
        Me.gvTrnDesc2.OptionsColumn.AllowEdit = False
        Me.gvTrnDesc2.Visible = True
        Me.gvTrnDesc2.VisibleIndex = 6
        Me.gvTrnDesc2.Width = 112
        '
        'gcTrnCode
        '
        Me.gcTrnCode.Caption = "Trn Code"
        Me.gcTrnCode.FieldName = "qTrnCode"
        Me.gcTrnCode.MinWidth = 31
        Me.gcTrnCode.Name = "gcTrnCode"
        Me.gcTrnCode.OptionsColumn.AllowEdit = False
        Me.gcTrnCode.Width = 121
        '
        'gvqCPCode
        '
        Me.gvqCPCode.Caption = "CP Code"
        Me.gvqCPCode.FieldName = "qCPCode"
        Me.gvqCPCode.MinWidth = 30
        Me.gvqCPCode.Name = "gvqCPCode"
        Me.gvqCPCode.OptionsColumn.AllowEdit = False
        Me.gvqCPCode.Visible = True
        Me.gvqCPCode.VisibleIndex = 7
        Me.gvqCPCode.Width = 112
        '
        'gvBICCode
        '
        Me.gvBICCode.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvBICCode.AppearanceCell.Options.UseBackColor = True
        Me.gvBICCode.Caption = "BIC Code"
        Me.gvBICCode.FieldName = "BICCode"
        Me.gvBICCode.MinWidth = 30
        Me.gvBICCode.Name = "gvBICCode"
        Me.gvBICCode.Visible = True
        Me.gvBICCode.VisibleIndex = 8
        Me.gvBICCode.Width = 112
        '
        'gvqCurrencyCode
        '
        Me.gvqCurrencyCode.Caption = "Currency"
        Me.gvqCurrencyCode.FieldName = "qCurrencyCode"
        Me.gvqCurrencyCode.MinWidth = 30
        Me.gvqCurrencyCode.Name = "gvqCurrencyCode"
        Me.gvqCurrencyCode.OptionsColumn.AllowEdit = False
        Me.gvqCurrencyCode.Visible = True
        Me.gvqCurrencyCode.VisibleIndex = 9
        Me.gvqCurrencyCode.Width = 112
        '
        'gvAmount
        '
        Me.gvAmount.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvAmount.AppearanceCell.Options.UseBackColor = True
        Me.gvAmount.Caption = "Amount"
        Me.gvAmount.DisplayFormat.FormatString = "n2"
        Me.gvAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvAmount.FieldName = "Amount"
        Me.gvAmount.MinWidth = 30
        Me.gvAmount.Name = "gvAmount"
        Me.gvAmount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, DevExpress.Data.SummaryMode.Mixed, "Amount", "SUM={0:n2}")})
        Me.gvAmount.Visible = True
        Me.gvAmount.VisibleIndex = 10
        Me.gvAmount.Width = 112
        '
        'gvPaymentMode
        '
        Me.gvPaymentMode.Caption = "Payment Mode"
        Me.gvPaymentMode.FieldName = "PaymentMode"
        Me.gvPaymentMode.MinWidth = 31
        Me.gvPaymentMode.Name = "gvPaymentMode"
        Me.gvPaymentMode.OptionsColumn.AllowEdit = False
        Me.gvPaymentMode.Width = 121
        '
        'gvPaymentNo
        '
        Me.gvPaymentNo.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvPaymentNo.AppearanceCell.Options.UseBackColor = True
        Me.gvPaymentNo.Caption = "Payment No"
        Me.gvPaymentNo.FieldName = "PaymentNo"
        Me.gvPaymentNo.MinWidth = 30
        Me.gvPaymentNo.Name = "gvPaymentNo"
        Me.gvPaymentNo.Visible = True
        Me.gvPaymentNo.VisibleIndex = 11
        Me.gvPaymentNo.Width = 112
        '
        'gvUploadDate
        '
        Me.gvUploadDate.Caption = "Upload Date"
        Me.gvUploadDate.FieldName = "UploadDate"
        Me.gvUploadDate.MinWidth = 30
        Me.gvUploadDate.Name = "gvUploadDate"
        Me.gvUploadDate.OptionsColumn.AllowEdit = False
        Me.gvUploadDate.Visible = True
        Me.gvUploadDate.VisibleIndex = 12
        Me.gvUploadDate.Width = 112
        '
        'gvPaymentDate
        '
        Me.gvPaymentDate.Caption = "Payment Date"
        Me.gvPaymentDate.FieldName = "PaymentDate"
        Me.gvPaymentDate.MinWidth = 30
        Me.gvPaymentDate.Name = "gvPaymentDate"
        Me.gvPaymentDate.OptionsColumn.AllowEdit = False
        Me.gvPaymentDate.Visible = True
        Me.gvPaymentDate.VisibleIndex = 13
        Me.gvPaymentDate.Width = 112
        '
        'gvDebittingBankAcc2
        '
        Me.gvDebittingBankAcc2.Caption = "Debitting Bank Acc"
        Me.gvDebittingBankAcc2.FieldName = "DebittingBankAcc"
        Me.gvDebittingBankAcc2.MinWidth = 30
        Me.gvDebittingBankAcc2.Name = "gvDebittingBankAcc2"
        Me.gvDebittingBankAcc2.Visible = True
        Me.gvDebittingBankAcc2.VisibleIndex = 14
        Me.gvDebittingBankAcc2.Width = 96
        '
        'gvqTrnCode
        '
        Me.gvqTrnCode.Caption = "Tran ID"
        Me.gvqTrnCode.FieldName = "qTranID"
        Me.gvqTrnCode.MinWidth = 30
        Me.gvqTrnCode.Name = "gvqTrnCode"
        Me.gvqTrnCode.OptionsColumn.AllowEdit = False
        Me.gvqTrnCode.Visible = True
        Me.gvqTrnCode.VisibleIndex = 15
        Me.gvqTrnCode.Width = 112
        '
        'gvVoucherNo
        '
        Me.gvVoucherNo.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvVoucherNo.AppearanceCell.Options.UseBackColor = True
        Me.gvVoucherNo.Caption = "Voucher No"
        Me.gvVoucherNo.FieldName = "ReferenceNo"
        Me.gvVoucherNo.MinWidth = 30
        Me.gvVoucherNo.Name = "gvVoucherNo"
        Me.gvVoucherNo.Visible = True
        Me.gvVoucherNo.VisibleIndex = 16
        Me.gvVoucherNo.Width = 112
        '
        'gvStatus
        '
        Me.gvStatus.Caption = "Status"
        Me.gvStatus.FieldName = "Status"
        Me.gvStatus.MinWidth = 30
        Me.gvStatus.Name = "gvStatus"
        Me.gvStatus.OptionsColumn.AllowEdit = False
        Me.gvStatus.Visible = True
        Me.gvStatus.VisibleIndex = 17
        Me.gvStatus.Width = 112
        '
        'gcPaymentTypeReference
        '
        Me.gcPaymentTypeReference.Caption = "GridColumn2"
        Me.gcPaymentTypeReference.FieldName = "PaymentType"
        Me.gcPaymentTypeReference.MinWidth = 30
        Me.gcPaymentTypeReference.Name = "gcPaymentTypeReference"
        Me.gcPaymentTypeReference.Width = 112
        '
        'gcPaymentGroupNameeReference
        '
        Me.gcPaymentGroupNameeReference.Caption = "GridColumn3"
        Me.gcPaymentGroupNameeReference.FieldName = "PaymentGroupName"
        Me.gcPaymentGroupNameeReference.MinWidth = 30
        Me.gcPaymentGroupNameeReference.Name = "gcPaymentGroupNameeReference"
        Me.gcPaymentGroupNameeReference.Width = 112
        '
        'gvBankAccName2
        '
        Me.gvBankAccName2.Caption = "BankAccName"
        Me.gvBankAccName2.FieldName = "BankAccName"
        Me.gvBankAccName2.MinWidth = 30
        Me.gvBankAccName2.Name = "gvBankAccName2"
        Me.gvBankAccName2.Visible = True
        Me.gvBankAccName2.VisibleIndex = 17
        Me.gvBankAccName2.Width = 112
        '
        'gvPaymentID
        '
        Me.gvPaymentID.Caption = "PaymentID"
        Me.gvPaymentID.FieldName = "qPaymentID"
        Me.gvPaymentID.MinWidth = 30
        Me.gvPaymentID.Name = "gvPaymentID"
        Me.gvPaymentID.Width = 112
        '
        'gvStockName2
        '
        Me.gvStockName2.Caption = "Stock Name"
        Me.gvStockName2.FieldName = "StockName"
        Me.gvStockName2.MinWidth = 30
        Me.gvStockName2.Name = "gvStockName2"
        Me.gvStockName2.Visible = True
        Me.gvStockName2.VisibleIndex = 17
        Me.gvStockName2.Width = 112
        '
        'RepositoryItemCheckEdit4
        '
        Me.RepositoryItemCheckEdit4.AutoHeight = False
        Me.RepositoryItemCheckEdit4.Name = "RepositoryItemCheckEdit4"
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.btnCancel)
        Me.PanelControl3.Controls.Add(Me.btnPrint)
        Me.PanelControl3.Controls.Add(Me.PanelControl6)
        Me.PanelControl3.Controls.Add(Me.cmbBatchID)
        Me.PanelControl3.Controls.Add(Me.LabelControl4)
        Me.PanelControl3.Controls.Add(Me.ceSelectAll2)
        Me.PanelControl3.Controls.Add(Me.btnLoad)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1749, 247)
        Me.PanelControl3.TabIndex = 23
        '
        'btnCancel
        '
        Me.btnCancel.ImageOptions.Image = CType(resources.GetObject("btnCancel.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCancel.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnCancel.Location = New System.Drawing.Point(736, 31)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(4)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(150, 108)
        Me.btnCancel.TabIndex = 27
        Me.btnCancel.Text = "btnCancel"
        '
        'btnPrint
        '
        Me.btnPrint.ImageOptions.Image = CType(resources.GetObject("btnPrint.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPrint.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnPrint.Location = New System.Drawing.Point(560, 31)
        Me.btnPrint.Margin = New System.Windows.Forms.Padding(4)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(150, 108)
        Me.btnPrint.TabIndex = 26
        Me.btnPrint.Text = "btnPrint"
        '
        'PanelControl6
        '
        Me.PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl6.Controls.Add(Me.ceChangePayMethod)
        Me.PanelControl6.Controls.Add(Me.LabelControl3)
        Me.PanelControl6.Controls.Add(Me.btnGenerate)
        Me.PanelControl6.Controls.Add(Me.LabelControl2)
        Me.PanelControl6.Controls.Add(Me.teCorporateID)
        Me.PanelControl6.Controls.Add(Me.cmbBankFormat)
        Me.PanelControl6.Controls.Add(Me.LabelControl1)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl6.Location = New System.Drawing.Point(1107, 2)
        Me.PanelControl6.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(640, 243)
        Me.PanelControl6.TabIndex = 25
        '
        'ceChangePayMethod
        '
        Me.ceChangePayMethod.Location = New System.Drawing.Point(303, 92)
        Me.ceChangePayMethod.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.ceChangePayMethod.Name = "ceChangePayMethod"
        Me.ceChangePayMethod.Properties.Caption = "Print with IT, IG method?"
        Me.ceChangePayMethod.Size = New System.Drawing.Size(264, 25)
        Me.ceChangePayMethod.TabIndex = 77
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(162, 95)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(129, 19)
        Me.LabelControl3.TabIndex = 26
        Me.LabelControl3.Text = "Payment Method :"
        '
        'btnGenerate
        '
        Me.btnGenerate.ImageOptions.Image = CType(resources.GetObject("btnGenerate.ImageOptions.Image"), System.Drawing.Image)
        Me.btnGenerate.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnGenerate.Location = New System.Drawing.Point(344, 129)
        Me.btnGenerate.Margin = New System.Windows.Forms.Padding(4)
        Me.btnGenerate.Name = "btnGenerate"
        Me.btnGenerate.Size = New System.Drawing.Size(150, 108)
        Me.btnGenerate.TabIndex = 15
        Me.btnGenerate.Text = "btnGenerate"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(162, 57)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(103, 19)
        Me.LabelControl2.TabIndex = 23
        Me.LabelControl2.Text = "Corporate ID :"
        '
        'teCorporateID
        '
        Me.teCorporateID.Location = New System.Drawing.Point(303, 53)
        Me.teCorporateID.Margin = New System.Windows.Forms.Padding(4)
        Me.teCorporateID.Name = "teCorporateID"
        Me.teCorporateID.Size = New System.Drawing.Size(190, 26)
        Me.teCorporateID.TabIndex = 24
        '
        'cmbBankFormat
        '
        Me.cmbBankFormat.Enabled = False
        Me.cmbBankFormat.Location = New System.Drawing.Point(303, 15)
        Me.cmbBankFormat.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbBankFormat.Name = "cmbBankFormat"
        Me.cmbBankFormat.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbBankFormat.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem4.Text = "Fund Code"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Click to view Fund Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        SuperToolTip2.Items.Add(ToolTipItem4)
        Me.cmbBankFormat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip2, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbBankFormat.Properties.DropDownRows = 8
        Me.cmbBankFormat.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbBankFormat.Properties.HotTrackItems = False
        Me.cmbBankFormat.Properties.NullText = ""
        Me.cmbBankFormat.Properties.PopupWidth = 525
        Me.cmbBankFormat.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbBankFormat.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbBankFormat.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbBankFormat.Size = New System.Drawing.Size(190, 26)
        Me.cmbBankFormat.TabIndex = 21
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(162, 19)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(100, 19)
        Me.LabelControl1.TabIndex = 22
        Me.LabelControl1.Text = "Bank Format :"
        '
        'cmbBatchID
        '
        Me.cmbBatchID.Location = New System.Drawing.Point(170, 26)
        Me.cmbBatchID.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbBatchID.Name = "cmbBatchID"
        Me.cmbBatchID.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbBatchID.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem6.Text = "Fund Code"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Click to view Fund Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip3.Items.Add(ToolTipTitleItem6)
        SuperToolTip3.Items.Add(ToolTipItem6)
        Me.cmbBatchID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip3, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbBatchID.Properties.DropDownRows = 8
        Me.cmbBatchID.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbBatchID.Properties.HotTrackItems = False
        Me.cmbBatchID.Properties.NullText = ""
        Me.cmbBatchID.Properties.PopupWidth = 525
        Me.cmbBatchID.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbBatchID.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbBatchID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbBatchID.Size = New System.Drawing.Size(180, 26)
        Me.cmbBatchID.TabIndex = 13
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(70, 31)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(71, 19)
        Me.LabelControl4.TabIndex = 14
        Me.LabelControl4.Text = "Batch ID :"
        '
        'ceSelectAll2
        '
        Me.ceSelectAll2.Location = New System.Drawing.Point(30, 213)
        Me.ceSelectAll2.Margin = New System.Windows.Forms.Padding(4)
        Me.ceSelectAll2.Name = "ceSelectAll2"
        Me.ceSelectAll2.Properties.Caption = "Select All"
        Me.ceSelectAll2.Size = New System.Drawing.Size(112, 25)
        Me.ceSelectAll2.TabIndex = 19
        '
        'btnLoad
        '
        Me.btnLoad.ImageOptions.Image = CType(resources.GetObject("btnLoad.ImageOptions.Image"), System.Drawing.Image)
        Me.btnLoad.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnLoad.Location = New System.Drawing.Point(384, 31)
        Me.btnLoad.Margin = New System.Windows.Forms.Padding(4)
        Me.btnLoad.Name = "btnLoad"
        Me.btnLoad.Size = New System.Drawing.Size(150, 108)
        Me.btnLoad.TabIndex = 18
        Me.btnLoad.Text = "btnLoad"
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.PanelControl2)
        Me.XtraTabPage1.Controls.Add(Me.PanelControl1)
        Me.XtraTabPage1.Margin = New System.Windows.Forms.Padding(4)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(1749, 914)
        Me.XtraTabPage1.Text = "Batching and Upload Payment Details"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.GroupControl1)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(0, 270)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1749, 644)
        Me.PanelControl2.TabIndex = 29
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.gcPaymentUpload)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(2, 2)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1745, 640)
        Me.GroupControl1.TabIndex = 27
        Me.GroupControl1.Text = "Gridview for Grouping, Batching and Edit"
        '
        'gcPaymentUpload
        '
        Me.gcPaymentUpload.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcPaymentUpload.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4)
        Me.gcPaymentUpload.Location = New System.Drawing.Point(2, 34)
        Me.gcPaymentUpload.MainView = Me.gvPaymentUpload
        Me.gcPaymentUpload.Margin = New System.Windows.Forms.Padding(4)
        Me.gcPaymentUpload.Name = "gcPaymentUpload"
        Me.gcPaymentUpload.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit2})
        Me.gcPaymentUpload.Size = New System.Drawing.Size(1741, 604)
        Me.gcPaymentUpload.TabIndex = 0
        Me.gcPaymentUpload.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvPaymentUpload})
        '
        'gvPaymentUpload
        '
        Me.gvPaymentUpload.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.gcCode, Me.gcName, Me.gcID, Me.gvTrnDesc, Me.gcqTrnCode, Me.gcCPCode, Me.gcBICCode, Me.gcCurrencyCode, Me.GridColumn9, Me.gcGroupID, Me.gcPaymentType, Me.gcPaymentNo, Me.gcBankAcc, Me.gcPayDate, Me.gcTranID, Me.gcVoucherNo, Me.gcPaymentEntity, Me.gvBankAccName, Me.gvStockName, Me.gvDebittingBankAcc})
        Me.gvPaymentUpload.DetailHeight = 512
        Me.gvPaymentUpload.GridControl = Me.gcPaymentUpload
        Me.gvPaymentUpload.GroupCount = 2
        Me.gvPaymentUpload.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Count, "", Me.gcCode, ""), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Amount", Me.GridColumn9, "{0:n2}")})
        Me.gvPaymentUpload.Name = "gvPaymentUpload"
        Me.gvPaymentUpload.OptionsEditForm.PopupEditFormWidth = 1200
        Me.gvPaymentUpload.OptionsMenu.ShowGroupSummaryEditorItem = True
        Me.gvPaymentUpload.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.gvPaymentUpload.OptionsView.ShowFooter = True
        Me.gvPaymentUpload.OptionsView.ShowGroupPanel = False
        Me.gvPaymentUpload.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gvBankAccName, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gvStockName, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Select"
        Me.GridColumn1.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.GridColumn1.FieldName = "Select"
        Me.GridColumn1.MinWidth = 30
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 112
        '
        'RepositoryItemCheckEdit2
        '
        Me.RepositoryItemCheckEdit2.AutoHeight = False
        Me.RepositoryItemCheckEdit2.Name = "RepositoryItemCheckEdit2"
        '
        'gcCode
        '
        Me.gcCode.Caption = "Code"
        Me.gcCode.FieldName = "qCode"
        Me.gcCode.MinWidth = 30
        Me.gcCode.Name = "gcCode"
        Me.gcCode.OptionsColumn.AllowEdit = False
        Me.gcCode.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, DevExpress.Data.SummaryMode.Mixed, "qCode", "{0}")})
        Me.gcCode.Visible = True
        Me.gcCode.VisibleIndex = 1
        Me.gcCode.Width = 112
        '
        'gcName
        '
        Me.gcName.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gcName.AppearanceCell.Options.UseBackColor = True
        Me.gcName.Caption = "Name"
        Me.gcName.FieldName = "qName"
        Me.gcName.MinWidth = 30
        Me.gcName.Name = "gcName"
        Me.gcName.Visible = True
        Me.gcName.VisibleIndex = 2
        Me.gcName.Width = 112
        '
        'gcID
        '
        Me.gcID.Caption = "ID"
        Me.gcID.FieldName = "qID"
        Me.gcID.MinWidth = 30
        Me.gcID.Name = "gcID"
        Me.gcID.Visible = True
        Me.gcID.VisibleIndex = 3
        Me.gcID.Width = 112
        '
        'gvTrnDesc
        '
        Me.gvTrnDesc.Caption = "Trn Desc"
        Me.gvTrnDesc.FieldName = "TrnDesc"
        Me.gvTrnDesc.MinWidth = 30
        Me.gvTrnDesc.Name = "gvTrnDesc"
        Me.gvTrnDesc.OptionsColumn.AllowEdit = False
        Me.gvTrnDesc.Visible = True
        Me.gvTrnDesc.VisibleIndex = 4
        Me.gvTrnDesc.Width = 112
        '
        'gcqTrnCode
        '
        Me.gcqTrnCode.Caption = "Trn Code"
        Me.gcqTrnCode.FieldName = "qTrnCode"
        Me.gcqTrnCode.MinWidth = 31
        Me.gcqTrnCode.Name = "gcqTrnCode"
        Me.gcqTrnCode.OptionsColumn.AllowEdit = False
        Me.gcqTrnCode.Width = 121
        '
        'gcCPCode
        '
        Me.gcCPCode.Caption = "CP Code"
        Me.gcCPCode.FieldName = "qCPCode"
        Me.gcCPCode.MinWidth = 30
        Me.gcCPCode.Name = "gcCPCode"
        Me.gcCPCode.OptionsColumn.AllowEdit = False
        Me.gcCPCode.Visible = True
        Me.gcCPCode.VisibleIndex = 5
        Me.gcCPCode.Width = 112
        '
        'gcBICCode
        '
        Me.gcBICCode.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gcBICCode.AppearanceCell.Options.UseBackColor = True
        Me.gcBICCode.Caption = "BIC Code"
        Me.gcBICCode.FieldName = "BICCode"
        Me.gcBICCode.MinWidth = 30
        Me.gcBICCode.Name = "gcBICCode"
        Me.gcBICCode.Visible = True
        Me.gcBICCode.VisibleIndex = 6
        Me.gcBICCode.Width = 112
        '
        'gcCurrencyCode
        '
        Me.gcCurrencyCode.Caption = "Currency Code"
        Me.gcCurrencyCode.FieldName = "qCurrencyCode"
        Me.gcCurrencyCode.MinWidth = 30
        Me.gcCurrencyCode.Name = "gcCurrencyCode"
        Me.gcCurrencyCode.OptionsColumn.AllowEdit = False
        Me.gcCurrencyCode.Visible = True
        Me.gcCurrencyCode.VisibleIndex = 7
        Me.gcCurrencyCode.Width = 112
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Amount"
        Me.GridColumn9.DisplayFormat.FormatString = "n2"
        Me.GridColumn9.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn9.FieldName = "Amount"
        Me.GridColumn9.MinWidth = 30
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.OptionsColumn.AllowEdit = False
        Me.GridColumn9.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, DevExpress.Data.SummaryMode.Mixed, "Amount", "SUM={0:n2}")})
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 8
        Me.GridColumn9.Width = 112
        '
        'gcGroupID
        '
        Me.gcGroupID.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gcGroupID.AppearanceCell.Options.UseBackColor = True
        Me.gcGroupID.Caption = "Group ID"
        Me.gcGroupID.FieldName = "qGroupID"
        Me.gcGroupID.MinWidth = 31
        Me.gcGroupID.Name = "gcGroupID"
        Me.gcGroupID.Width = 121
        '
        'gcPaymentType
        '
        Me.gcPaymentType.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gcPaymentType.AppearanceCell.Options.UseBackColor = True
        Me.gcPaymentType.Caption = "Payment Type"
        Me.gcPaymentType.FieldName = "PaymentType"
        Me.gcPaymentType.MinWidth = 30
        Me.gcPaymentType.Name = "gcPaymentType"
        Me.gcPaymentType.Width = 112
        '
        'gcPaymentNo
        '
        Me.gcPaymentNo.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gcPaymentNo.AppearanceCell.Options.UseBackColor = True
        Me.gcPaymentNo.Caption = "Payment No"
        Me.gcPaymentNo.FieldName = "PaymentNo"
        Me.gcPaymentNo.MinWidth = 30
        Me.gcPaymentNo.Name = "gcPaymentNo"
        Me.gcPaymentNo.Visible = True
        Me.gcPaymentNo.VisibleIndex = 9
        Me.gcPaymentNo.Width = 112
        '
        'gcBankAcc
        '
        Me.gcBankAcc.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gcBankAcc.AppearanceCell.Options.UseBackColor = True
        Me.gcBankAcc.Caption = "Bank Acc"
        Me.gcBankAcc.FieldName = "qBankAcc"
        Me.gcBankAcc.MinWidth = 30
        Me.gcBankAcc.Name = "gcBankAcc"
        Me.gcBankAcc.Visible = True
        Me.gcBankAcc.VisibleIndex = 10
        Me.gcBankAcc.Width = 112
        '
        'gcPayDate
        '
        Me.gcPayDate.Caption = "Pay Date"
        Me.gcPayDate.FieldName = "PayDate"
        Me.gcPayDate.MinWidth = 30
        Me.gcPayDate.Name = "gcPayDate"
        Me.gcPayDate.OptionsColumn.AllowEdit = False
        Me.gcPayDate.Visible = True
        Me.gcPayDate.VisibleIndex = 11
        Me.gcPayDate.Width = 112
        '
        'gcTranID
        '
        Me.gcTranID.Caption = "Tran ID"
        Me.gcTranID.FieldName = "qTranID"
        Me.gcTranID.MinWidth = 30
        Me.gcTranID.Name = "gcTranID"
        Me.gcTranID.OptionsColumn.AllowEdit = False
        Me.gcTranID.Visible = True
        Me.gcTranID.VisibleIndex = 12
        Me.gcTranID.Width = 112
        '
        'gcVoucherNo
        '
        Me.gcVoucherNo.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gcVoucherNo.AppearanceCell.Options.UseBackColor = True
        Me.gcVoucherNo.Caption = "Voucher No"
        Me.gcVoucherNo.FieldName = "VoucherNo"
        Me.gcVoucherNo.MinWidth = 30
        Me.gcVoucherNo.Name = "gcVoucherNo"
        Me.gcVoucherNo.Visible = True
        Me.gcVoucherNo.VisibleIndex = 13
        Me.gcVoucherNo.Width = 112
        '
        'gcPaymentEntity
        '
        Me.gcPaymentEntity.Caption = "Payment Entity"
        Me.gcPaymentEntity.FieldName = "PaymentEntity"
        Me.gcPaymentEntity.MinWidth = 31
        Me.gcPaymentEntity.Name = "gcPaymentEntity"
        Me.gcPaymentEntity.Width = 121
        '
        'gvBankAccName
        '
        Me.gvBankAccName.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvBankAccName.AppearanceCell.Options.UseBackColor = True
        Me.gvBankAccName.Caption = "Bank Acc Name"
        Me.gvBankAccName.FieldName = "BankAccName"
        Me.gvBankAccName.MinWidth = 30
        Me.gvBankAccName.Name = "gvBankAccName"
        Me.gvBankAccName.Visible = True
        Me.gvBankAccName.VisibleIndex = 0
        Me.gvBankAccName.Width = 112
        '
        'gvStockName
        '
        Me.gvStockName.Caption = "Stock Name"
        Me.gvStockName.FieldName = "StockName"
        Me.gvStockName.MinWidth = 30
        Me.gvStockName.Name = "gvStockName"
        Me.gvStockName.Visible = True
        Me.gvStockName.VisibleIndex = 15
        Me.gvStockName.Width = 112
        '
        'gvDebittingBankAcc
        '
        Me.gvDebittingBankAcc.Caption = "Debitting Bank Acc"
        Me.gvDebittingBankAcc.FieldName = "DebittingBankAcc"
        Me.gvDebittingBankAcc.MinWidth = 30
        Me.gvDebittingBankAcc.Name = "gvDebittingBankAcc"
        Me.gvDebittingBankAcc.Visible = True
        Me.gvDebittingBankAcc.VisibleIndex = 14
        Me.gvDebittingBankAcc.Width = 96
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.PanelControl7)
        Me.PanelControl1.Controls.Add(Me.rgMode)
        Me.PanelControl1.Controls.Add(Me.btnEnquiry)
        Me.PanelControl1.Controls.Add(Me.ceSelectAll)
        Me.PanelControl1.Controls.Add(Me.cmbGrpCode)
        Me.PanelControl1.Controls.Add(Me.deEndDate)
        Me.PanelControl1.Controls.Add(Me.lblGrpCode)
        Me.PanelControl1.Controls.Add(Me.lblEndDate)
        Me.PanelControl1.Controls.Add(Me.lblStartDate)
        Me.PanelControl1.Controls.Add(Me.deStartDate)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1749, 270)
        Me.PanelControl1.TabIndex = 28
        '
        'PanelControl7
        '
        Me.PanelControl7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl7.Controls.Add(Me.teBatchID)
        Me.PanelControl7.Controls.Add(Me.ceAutoAssign)
        Me.PanelControl7.Controls.Add(Me.lblBatchID)
        Me.PanelControl7.Controls.Add(Me.btnUpload)
        Me.PanelControl7.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl7.Location = New System.Drawing.Point(1273, 2)
        Me.PanelControl7.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl7.Name = "PanelControl7"
        Me.PanelControl7.Size = New System.Drawing.Size(474, 266)
        Me.PanelControl7.TabIndex = 28
        '
        'teBatchID
        '
        Me.teBatchID.Location = New System.Drawing.Point(210, 34)
        Me.teBatchID.Margin = New System.Windows.Forms.Padding(4)
        Me.teBatchID.Name = "teBatchID"
        Me.teBatchID.Size = New System.Drawing.Size(180, 26)
        Me.teBatchID.TabIndex = 21
        '
        'ceAutoAssign
        '
        Me.ceAutoAssign.Location = New System.Drawing.Point(210, 63)
        Me.ceAutoAssign.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.ceAutoAssign.Name = "ceAutoAssign"
        Me.ceAutoAssign.Properties.Caption = "Auto Assign?"
        Me.ceAutoAssign.Size = New System.Drawing.Size(180, 25)
        Me.ceAutoAssign.TabIndex = 27
        '
        'lblBatchID
        '
        Me.lblBatchID.Location = New System.Drawing.Point(105, 37)
        Me.lblBatchID.Margin = New System.Windows.Forms.Padding(4)
        Me.lblBatchID.Name = "lblBatchID"
        Me.lblBatchID.Size = New System.Drawing.Size(72, 19)
        Me.lblBatchID.TabIndex = 20
        Me.lblBatchID.Text = "lblBatchID"
        '
        'btnUpload
        '
        Me.btnUpload.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnUpload.ImageOptions.SvgImage = CType(resources.GetObject("btnUpload.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnUpload.Location = New System.Drawing.Point(240, 96)
        Me.btnUpload.Margin = New System.Windows.Forms.Padding(4)
        Me.btnUpload.Name = "btnUpload"
        Me.btnUpload.Size = New System.Drawing.Size(150, 108)
        Me.btnUpload.TabIndex = 10
        Me.btnUpload.Text = "btnUpload"
        '
        'rgMode
        '
        Me.rgMode.Location = New System.Drawing.Point(60, 35)
        Me.rgMode.Margin = New System.Windows.Forms.Padding(4)
        Me.rgMode.Name = "rgMode"
        Me.rgMode.Properties.AllowFocused = False
        Me.rgMode.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.rgMode.Properties.Appearance.Options.UseBackColor = True
        Me.rgMode.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.rgMode.Properties.Columns = 3
        Me.rgMode.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("AGENT", "Agent"), New DevExpress.XtraEditors.Controls.RadioGroupItem("UTF", "UTF"), New DevExpress.XtraEditors.Controls.RadioGroupItem("Withdrawal", "Withdrawal")})
        Me.rgMode.Size = New System.Drawing.Size(658, 38)
        Me.rgMode.TabIndex = 26
        '
        'btnEnquiry
        '
        Me.btnEnquiry.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnEnquiry.ImageOptions.SvgImage = CType(resources.GetObject("btnEnquiry.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnEnquiry.Location = New System.Drawing.Point(568, 79)
        Me.btnEnquiry.Margin = New System.Windows.Forms.Padding(4)
        Me.btnEnquiry.Name = "btnEnquiry"
        Me.btnEnquiry.Size = New System.Drawing.Size(150, 108)
        Me.btnEnquiry.TabIndex = 11
        Me.btnEnquiry.Text = "btnEnquiry"
        '
        'ceSelectAll
        '
        Me.ceSelectAll.Location = New System.Drawing.Point(45, 237)
        Me.ceSelectAll.Margin = New System.Windows.Forms.Padding(4)
        Me.ceSelectAll.Name = "ceSelectAll"
        Me.ceSelectAll.Properties.Caption = "Select All"
        Me.ceSelectAll.Size = New System.Drawing.Size(112, 25)
        Me.ceSelectAll.TabIndex = 12
        '
        'cmbGrpCode
        '
        Me.cmbGrpCode.Location = New System.Drawing.Point(309, 151)
        Me.cmbGrpCode.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbGrpCode.Name = "cmbGrpCode"
        Me.cmbGrpCode.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmbGrpCode.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem7.Text = "Fund Code"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Click to view Fund Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip4.Items.Add(ToolTipTitleItem7)
        SuperToolTip4.Items.Add(ToolTipItem7)
        Me.cmbGrpCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip4, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbGrpCode.Properties.DropDownRows = 8
        Me.cmbGrpCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbGrpCode.Properties.HotTrackItems = False
        Me.cmbGrpCode.Properties.NullText = ""
        Me.cmbGrpCode.Properties.PopupWidth = 525
        Me.cmbGrpCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbGrpCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbGrpCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbGrpCode.Size = New System.Drawing.Size(225, 26)
        Me.cmbGrpCode.TabIndex = 18
        '
        'deEndDate
        '
        Me.deEndDate.EditValue = Nothing
        Me.deEndDate.Location = New System.Drawing.Point(309, 114)
        Me.deEndDate.Margin = New System.Windows.Forms.Padding(4)
        Me.deEndDate.Name = "deEndDate"
        Me.deEndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deEndDate.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[False]
        Me.deEndDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deEndDate.Properties.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.deEndDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.deEndDate.Properties.EditFormat.FormatString = "dd-MMM-yyyy"
        Me.deEndDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.deEndDate.Properties.MaskSettings.Set("mask", "dd-MMM-yyyy")
        Me.deEndDate.Size = New System.Drawing.Size(225, 26)
        Me.deEndDate.TabIndex = 23
        '
        'lblGrpCode
        '
        Me.lblGrpCode.Location = New System.Drawing.Point(60, 153)
        Me.lblGrpCode.Margin = New System.Windows.Forms.Padding(4)
        Me.lblGrpCode.Name = "lblGrpCode"
        Me.lblGrpCode.Size = New System.Drawing.Size(79, 19)
        Me.lblGrpCode.TabIndex = 19
        Me.lblGrpCode.Text = "lblGrpCode"
        '
        'lblEndDate
        '
        Me.lblEndDate.Location = New System.Drawing.Point(60, 118)
        Me.lblEndDate.Margin = New System.Windows.Forms.Padding(4)
        Me.lblEndDate.Name = "lblEndDate"
        Me.lblEndDate.Size = New System.Drawing.Size(76, 19)
        Me.lblEndDate.TabIndex = 22
        Me.lblEndDate.Text = "lblEndDate"
        '
        'lblStartDate
        '
        Me.lblStartDate.Location = New System.Drawing.Point(60, 82)
        Me.lblStartDate.Margin = New System.Windows.Forms.Padding(4)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.Size = New System.Drawing.Size(82, 19)
        Me.lblStartDate.TabIndex = 20
        Me.lblStartDate.Text = "lblStartDate"
        '
        'deStartDate
        '
        Me.deStartDate.EditValue = Nothing
        Me.deStartDate.Location = New System.Drawing.Point(309, 79)
        Me.deStartDate.Margin = New System.Windows.Forms.Padding(4)
        Me.deStartDate.Name = "deStartDate"
        Me.deStartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deStartDate.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[False]
        Me.deStartDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deStartDate.Properties.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.deStartDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.deStartDate.Properties.EditFormat.FormatString = "dd-MMM-yyyy"
        Me.deStartDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.deStartDate.Properties.MaskSettings.Set("mask", "dd-MMM-yyyy")
        Me.deStartDate.Size = New System.Drawing.Size(225, 26)
        Me.deStartDate.TabIndex = 21
        '
        'XtraTabPage3
        '
        Me.XtraTabPage3.Controls.Add(Me.GroupControl2)
        Me.XtraTabPage3.Controls.Add(Me.PanelControl5)
        Me.XtraTabPage3.Margin = New System.Windows.Forms.Padding(4)
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.Size = New System.Drawing.Size(1749, 914)
        Me.XtraTabPage3.Text = "Payment Settlement"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.gcSettlement)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl2.Location = New System.Drawing.Point(0, 191)
        Me.GroupControl2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(1749, 723)
        Me.GroupControl2.TabIndex = 24
        Me.GroupControl2.Text = "Gridview for Settlement"
        '
        'gcSettlement
        '
        Me.gcSettlement.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcSettlement.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4)
        Me.gcSettlement.Location = New System.Drawing.Point(2, 34)
        Me.gcSettlement.MainView = Me.gvSettlement
        Me.gcSettlement.Margin = New System.Windows.Forms.Padding(4)
        Me.gcSettlement.Name = "gcSettlement"
        Me.gcSettlement.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit3})
        Me.gcSettlement.Size = New System.Drawing.Size(1745, 687)
        Me.gcSettlement.TabIndex = 0
        Me.gcSettlement.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvSettlement})
        '
        'gvSettlement
        '
        Me.gvSettlement.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn10, Me.GridColumn11, Me.GridColumn12, Me.GridColumn13, Me.GridColumn14, Me.GridColumn15, Me.GridColumn16, Me.GridColumn17, Me.GridColumn18, Me.GridColumn19, Me.GridColumn20, Me.GridColumn21, Me.gvBankAccName3, Me.gvqPaymentID2})
        Me.gvSettlement.DetailHeight = 512
        Me.gvSettlement.GridControl = Me.gcSettlement
        Me.gvSettlement.GroupCount = 1
        Me.gvSettlement.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Count, "qFundCode", Me.GridColumn3, "(Code: Count={0})"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Amount", Me.GridColumn12, "{0:n2}")})
        Me.gvSettlement.Name = "gvSettlement"
        Me.gvSettlement.OptionsEditForm.PopupEditFormWidth = 1200
        Me.gvSettlement.OptionsMenu.ShowGroupSummaryEditorItem = True
        Me.gvSettlement.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.gvSettlement.OptionsView.ShowFooter = True
        Me.gvSettlement.OptionsView.ShowGroupPanel = False
        Me.gvSettlement.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gvBankAccName3, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Select"
        Me.GridColumn2.ColumnEdit = Me.RepositoryItemCheckEdit3
        Me.GridColumn2.FieldName = "Select"
        Me.GridColumn2.MinWidth = 30
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 0
        Me.GridColumn2.Width = 112
        '
        'RepositoryItemCheckEdit3
        '
        Me.RepositoryItemCheckEdit3.AutoHeight = False
        Me.RepositoryItemCheckEdit3.Name = "RepositoryItemCheckEdit3"
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Code"
        Me.GridColumn3.FieldName = "qFundCode"
        Me.GridColumn3.MinWidth = 30
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, DevExpress.Data.SummaryMode.Mixed, "qFundCode", "{0}")})
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 1
        Me.GridColumn3.Width = 112
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "ID"
        Me.GridColumn4.FieldName = "BeneficiaryID"
        Me.GridColumn4.MinWidth = 30
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 2
        Me.GridColumn4.Width = 112
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Name"
        Me.GridColumn5.FieldName = "BeneficiaryName"
        Me.GridColumn5.MinWidth = 30
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 3
        Me.GridColumn5.Width = 112
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Bank Acc"
        Me.GridColumn6.FieldName = "BeneficiaryBankAcc"
        Me.GridColumn6.MinWidth = 30
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 4
        Me.GridColumn6.Width = 112
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Trn Code"
        Me.GridColumn7.FieldName = "qTrnCode"
        Me.GridColumn7.MinWidth = 31
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.AllowEdit = False
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 5
        Me.GridColumn7.Width = 121
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "CP Code"
        Me.GridColumn8.FieldName = "qCPCode"
        Me.GridColumn8.MinWidth = 30
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.AllowEdit = False
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 6
        Me.GridColumn8.Width = 112
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "BIC Code"
        Me.GridColumn10.FieldName = "BICCode"
        Me.GridColumn10.MinWidth = 30
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.OptionsColumn.AllowEdit = False
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 7
        Me.GridColumn10.Width = 112
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Currency"
        Me.GridColumn11.FieldName = "qCurrencyCode"
        Me.GridColumn11.MinWidth = 30
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.OptionsColumn.AllowEdit = False
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 8
        Me.GridColumn11.Width = 112
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "Amount"
        Me.GridColumn12.DisplayFormat.FormatString = "n2"
        Me.GridColumn12.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn12.FieldName = "Amount"
        Me.GridColumn12.MinWidth = 30
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.OptionsColumn.AllowEdit = False
        Me.GridColumn12.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, DevExpress.Data.SummaryMode.Mixed, "Amount", "SUM={0:n2}")})
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 9
        Me.GridColumn12.Width = 112
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "Payment Mode"
        Me.GridColumn13.FieldName = "PaymentMode"
        Me.GridColumn13.MinWidth = 31
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.OptionsColumn.AllowEdit = False
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 10
        Me.GridColumn13.Width = 121
        '
        'GridColumn14
        '
        Me.GridColumn14.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GridColumn14.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn14.Caption = "Payment No"
        Me.GridColumn14.FieldName = "PaymentNo"
        Me.GridColumn14.MinWidth = 30
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 11
        Me.GridColumn14.Width = 112
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "Upload Date"
        Me.GridColumn15.FieldName = "UploadDate"
        Me.GridColumn15.MinWidth = 30
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.OptionsColumn.AllowEdit = False
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 12
        Me.GridColumn15.Width = 112
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "Payment Date"
        Me.GridColumn16.FieldName = "PaymentDate"
        Me.GridColumn16.MinWidth = 30
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.OptionsColumn.AllowEdit = False
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 13
        Me.GridColumn16.Width = 112
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "Tran ID"
        Me.GridColumn17.FieldName = "qTranID"
        Me.GridColumn17.MinWidth = 30
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.OptionsColumn.AllowEdit = False
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 14
        Me.GridColumn17.Width = 112
        '
        'GridColumn18
        '
        Me.GridColumn18.Caption = "Voucher No"
        Me.GridColumn18.FieldName = "ReferenceNo"
        Me.GridColumn18.MinWidth = 30
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.OptionsColumn.AllowEdit = False
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 15
        Me.GridColumn18.Width = 112
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "Status"
        Me.GridColumn19.FieldName = "Status"
        Me.GridColumn19.MinWidth = 30
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.OptionsColumn.AllowEdit = False
        Me.GridColumn19.Visible = True
        Me.GridColumn19.VisibleIndex = 16
        Me.GridColumn19.Width = 112
        '
        'GridColumn20
        '
        Me.GridColumn20.Caption = "GridColumn2"
        Me.GridColumn20.FieldName = "PaymentType"
        Me.GridColumn20.MinWidth = 30
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.Width = 112
        '
        'GridColumn21
        '
        Me.GridColumn21.Caption = "GridColumn3"
        Me.GridColumn21.FieldName = "PaymentGroupName"
        Me.GridColumn21.MinWidth = 30
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.Width = 112
        '
        'gvBankAccName3
        '
        Me.gvBankAccName3.Caption = "BankAccName"
        Me.gvBankAccName3.FieldName = "BankAccName"
        Me.gvBankAccName3.MinWidth = 30
        Me.gvBankAccName3.Name = "gvBankAccName3"
        Me.gvBankAccName3.Visible = True
        Me.gvBankAccName3.VisibleIndex = 17
        Me.gvBankAccName3.Width = 112
        '
        'gvqPaymentID2
        '
        Me.gvqPaymentID2.Caption = "qPaymentID"
        Me.gvqPaymentID2.FieldName = "qPaymentID"
        Me.gvqPaymentID2.MinWidth = 30
        Me.gvqPaymentID2.Name = "gvqPaymentID2"
        Me.gvqPaymentID2.Width = 112
        '
        'PanelControl5
        '
        Me.PanelControl5.Controls.Add(Me.cmbBatchSettle)
        Me.PanelControl5.Controls.Add(Me.LabelControl5)
        Me.PanelControl5.Controls.Add(Me.btnSettle)
        Me.PanelControl5.Controls.Add(Me.CheckEdit1)
        Me.PanelControl5.Controls.Add(Me.btnReload)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl5.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl5.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(1749, 191)
        Me.PanelControl5.TabIndex = 25
        '
        'cmbBatchSettle
        '
        Me.cmbBatchSettle.Location = New System.Drawing.Point(170, 67)
        Me.cmbBatchSettle.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbBatchSettle.Name = "cmbBatchSettle"
        Me.cmbBatchSettle.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbBatchSettle.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem2.Text = "Fund Code"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Click to view Fund Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        SuperToolTip1.Items.Add(ToolTipItem2)
        Me.cmbBatchSettle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbBatchSettle.Properties.DropDownRows = 8
        Me.cmbBatchSettle.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbBatchSettle.Properties.HotTrackItems = False
        Me.cmbBatchSettle.Properties.NullText = ""
        Me.cmbBatchSettle.Properties.PopupWidth = 525
        Me.cmbBatchSettle.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbBatchSettle.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbBatchSettle.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbBatchSettle.Size = New System.Drawing.Size(180, 26)
        Me.cmbBatchSettle.TabIndex = 13
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(63, 73)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(71, 19)
        Me.LabelControl5.TabIndex = 14
        Me.LabelControl5.Text = "Batch ID :"
        '
        'btnSettle
        '
        Me.btnSettle.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnSettle.ImageOptions.SvgImage = CType(resources.GetObject("btnSettle.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnSettle.Location = New System.Drawing.Point(558, 31)
        Me.btnSettle.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSettle.Name = "btnSettle"
        Me.btnSettle.Size = New System.Drawing.Size(150, 108)
        Me.btnSettle.TabIndex = 15
        Me.btnSettle.Text = "btnSettle"
        '
        'CheckEdit1
        '
        Me.CheckEdit1.Location = New System.Drawing.Point(44, 159)
        Me.CheckEdit1.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckEdit1.Name = "CheckEdit1"
        Me.CheckEdit1.Properties.Caption = "Select All"
        Me.CheckEdit1.Size = New System.Drawing.Size(112, 25)
        Me.CheckEdit1.TabIndex = 19
        '
        'btnReload
        '
        Me.btnReload.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnReload.ImageOptions.SvgImage = CType(resources.GetObject("btnReload.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnReload.Location = New System.Drawing.Point(382, 31)
        Me.btnReload.Margin = New System.Windows.Forms.Padding(4)
        Me.btnReload.Name = "btnReload"
        Me.btnReload.Size = New System.Drawing.Size(150, 108)
        Me.btnReload.TabIndex = 18
        Me.btnReload.Text = "btnReload"
        '
        'gvIDType
        '
        Me.gvIDType.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvIDType.AppearanceCell.Options.UseBackColor = True
        Me.gvIDType.Caption = "IDType"
        Me.gvIDType.FieldName = "IDType"
        Me.gvIDType.MinWidth = 30
        Me.gvIDType.Name = "gvIDType"
        Me.gvIDType.Visible = True
        Me.gvIDType.VisibleIndex = 2
        Me.gvIDType.Width = 112
        '
        'UCRAAgentPaymentFile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.gcReverseRepo)
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Name = "UCRAAgentPaymentFile"
        Me.Size = New System.Drawing.Size(1755, 981)
        CType(Me.gcReverseRepo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcReverseRepo.ResumeLayout(False)
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.gcAgent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcAgent.ResumeLayout(False)
        CType(Me.gcAgentPaymentFile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvAgentPaymentFile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        Me.PanelControl6.PerformLayout()
        CType(Me.ceChangePayMethod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teCorporateID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBankFormat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBatchID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceSelectAll2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.gcPaymentUpload, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvPaymentUpload, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl7.ResumeLayout(False)
        Me.PanelControl7.PerformLayout()
        CType(Me.teBatchID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceAutoAssign.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rgMode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceSelectAll.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGrpCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deEndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deStartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage3.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.gcSettlement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvSettlement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        Me.PanelControl5.PerformLayout()
        CType(Me.cmbBatchSettle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
