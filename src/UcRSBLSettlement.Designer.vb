<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRSBLSettlement
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.GcFilterInformation = New DevExpress.XtraEditors.GroupControl()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.cmbBroker = New FendarenControls.FendarenLookUpEdit()
        Me.LblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.LblBrokerCode = New DevExpress.XtraEditors.LabelControl()
        Me.GcSettleInfo = New DevExpress.XtraEditors.GroupControl()
        Me.CmbAction = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LblAction = New DevExpress.XtraEditors.LabelControl()
        Me.chkSelectAll = New DevExpress.XtraEditors.CheckEdit()
        Me.btnListTran = New DevExpress.XtraEditors.SimpleButton()
        Me.dtpSettleDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblSettlementDate = New DevExpress.XtraEditors.LabelControl()
        Me.gcUnsettleTran = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.chkSelect = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.gccSCNetProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSettlement = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAdjustment = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBankAcc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCmbBankAcc = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.gccFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPayDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.gccCounterParty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMasterID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTrnID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPaymentEntity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSettCurr = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccRemarks = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RepositoryItemCalcEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.ChkSelectReverse = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.DtpRevDate = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.GridViewReversal = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GcRSelectReverse = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcRFund = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcRStock = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcRProdType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcRTrnCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcRDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcRAccDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcRRevDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcRSettleDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcRSettleAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcRBankAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcRFCProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcRFXAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcRSettleID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcRPaymentModeID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcREventTrxID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcRAdjustment = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcRSettCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.GcPaymentInfo = New DevExpress.XtraEditors.GroupControl()
        Me.LabelSettleRisk = New DevExpress.XtraEditors.LabelControl()
        Me.lstRemarks = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.btnSaveSett = New DevExpress.XtraEditors.SimpleButton()
        Me.LblRemarks = New DevExpress.XtraEditors.LabelControl()
        Me.LblPayRef = New DevExpress.XtraEditors.LabelControl()
        Me.txtPayRef = New DevExpress.XtraEditors.TextEdit()
        Me.chkBackdated = New DevExpress.XtraEditors.CheckEdit()
        Me.dtpAccDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblAccDate = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GcFilterInformation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GcFilterInformation.SuspendLayout()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBroker.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcSettleInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GcSettleInfo.SuspendLayout()
        CType(Me.CmbAction.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSelectAll.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSettleDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcUnsettleTran, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccCmbBankAcc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkSelectReverse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtpRevDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtpRevDate.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewReversal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.GcPaymentInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GcPaymentInfo.SuspendLayout()
        CType(Me.lstRemarks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.txtPayRef.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBackdated.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAccDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.GcFilterInformation)
        Me.PanelControl1.Controls.Add(Me.GcSettleInfo)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(965, 154)
        Me.PanelControl1.TabIndex = 37
        '
        'GcFilterInformation
        '
        Me.GcFilterInformation.Controls.Add(Me.btnRefresh)
        Me.GcFilterInformation.Controls.Add(Me.cmbStockCode)
        Me.GcFilterInformation.Controls.Add(Me.cmbBroker)
        Me.GcFilterInformation.Controls.Add(Me.LblStockCode)
        Me.GcFilterInformation.Controls.Add(Me.LblBrokerCode)
        Me.GcFilterInformation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GcFilterInformation.Location = New System.Drawing.Point(257, 2)
        Me.GcFilterInformation.Name = "GcFilterInformation"
        Me.GcFilterInformation.Size = New System.Drawing.Size(706, 150)
        Me.GcFilterInformation.TabIndex = 1
        Me.GcFilterInformation.Text = "GcFilterInformation"
        '
        'btnRefresh
        '
        Me.btnRefresh.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnRefresh.ImageOptions.Image = My.Resources.Resources.Fendaren_Refresh
        Me.btnRefresh.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnRefresh.Location = New System.Drawing.Point(22, 81)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(100, 56)
        ToolTipTitleItem1.Text = "Refresh Filter List"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click To Refresh Filter List Based on Filter Information."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnRefresh.SuperTip = SuperToolTip1
        Me.btnRefresh.TabIndex = 29
        Me.btnRefresh.Text = "btnRefresh"
        '
        'cmbStockCode
        '
        Me.cmbStockCode.Location = New System.Drawing.Point(111, 55)
        Me.cmbStockCode.Name = "cmbStockCode"
        Me.cmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cmbStockCode.Properties.DropDownRows = 8
        Me.cmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbStockCode.Properties.HotTrackItems = False
        Me.cmbStockCode.Properties.NullText = ""
        Me.cmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbStockCode.Size = New System.Drawing.Size(175, 20)
        Me.cmbStockCode.TabIndex = 27
        '
        'cmbBroker
        '
        Me.cmbBroker.Location = New System.Drawing.Point(111, 29)
        Me.cmbBroker.Name = "cmbBroker"
        Me.cmbBroker.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cmbBroker.Properties.DropDownRows = 8
        Me.cmbBroker.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbBroker.Properties.HotTrackItems = False
        Me.cmbBroker.Properties.NullText = ""
        Me.cmbBroker.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbBroker.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbBroker.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbBroker.Size = New System.Drawing.Size(175, 20)
        Me.cmbBroker.TabIndex = 26
        '
        'LblStockCode
        '
        Me.LblStockCode.Location = New System.Drawing.Point(22, 58)
        Me.LblStockCode.Name = "LblStockCode"
        Me.LblStockCode.Size = New System.Drawing.Size(64, 13)
        Me.LblStockCode.TabIndex = 10
        Me.LblStockCode.Text = "LblStockCode"
        '
        'LblBrokerCode
        '
        Me.LblBrokerCode.Location = New System.Drawing.Point(22, 33)
        Me.LblBrokerCode.Name = "LblBrokerCode"
        Me.LblBrokerCode.Size = New System.Drawing.Size(69, 13)
        Me.LblBrokerCode.TabIndex = 2
        Me.LblBrokerCode.Text = "LblBrokerCode"
        '
        'GcSettleInfo
        '
        Me.GcSettleInfo.Controls.Add(Me.CmbAction)
        Me.GcSettleInfo.Controls.Add(Me.LblAction)
        Me.GcSettleInfo.Controls.Add(Me.chkSelectAll)
        Me.GcSettleInfo.Controls.Add(Me.btnListTran)
        Me.GcSettleInfo.Controls.Add(Me.dtpSettleDate)
        Me.GcSettleInfo.Controls.Add(Me.LblSettlementDate)
        Me.GcSettleInfo.Dock = System.Windows.Forms.DockStyle.Left
        Me.GcSettleInfo.Location = New System.Drawing.Point(2, 2)
        Me.GcSettleInfo.Name = "GcSettleInfo"
        Me.GcSettleInfo.Size = New System.Drawing.Size(255, 150)
        Me.GcSettleInfo.TabIndex = 0
        Me.GcSettleInfo.Text = "GcSettleInfo"
        '
        'CmbAction
        '
        Me.CmbAction.Location = New System.Drawing.Point(106, 29)
        Me.CmbAction.Name = "CmbAction"
        Me.CmbAction.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbAction.Properties.Items.AddRange(New Object() {"Settle", "Reverse"})
        Me.CmbAction.Size = New System.Drawing.Size(100, 20)
        Me.CmbAction.TabIndex = 29
        '
        'LblAction
        '
        Me.LblAction.Location = New System.Drawing.Point(12, 32)
        Me.LblAction.Name = "LblAction"
        Me.LblAction.Size = New System.Drawing.Size(43, 13)
        Me.LblAction.TabIndex = 28
        Me.LblAction.Text = "LblAction"
        '
        'chkSelectAll
        '
        Me.chkSelectAll.Location = New System.Drawing.Point(12, 118)
        Me.chkSelectAll.Name = "chkSelectAll"
        Me.chkSelectAll.Properties.Caption = "chkSelectAll"
        Me.chkSelectAll.Size = New System.Drawing.Size(83, 19)
        Me.chkSelectAll.TabIndex = 9
        '
        'btnListTran
        '
        Me.btnListTran.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnListTran.ImageOptions.Image = My.Resources.Resources.Fendaren_Search
        Me.btnListTran.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnListTran.Location = New System.Drawing.Point(131, 81)
        Me.btnListTran.Name = "btnListTran"
        Me.btnListTran.Size = New System.Drawing.Size(100, 56)
        ToolTipTitleItem2.Text = "Browse Transactions"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Click To See The All Transaction available For Settlement"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.btnListTran.SuperTip = SuperToolTip2
        Me.btnListTran.TabIndex = 8
        Me.btnListTran.Text = "btnListTran"
        Me.btnListTran.ToolTip = "Click to show the Unsettle transactions"
        '
        'dtpSettleDate
        '
        Me.dtpSettleDate.EditValue = Nothing
        Me.dtpSettleDate.Location = New System.Drawing.Point(106, 55)
        Me.dtpSettleDate.Name = "dtpSettleDate"
        Me.dtpSettleDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpSettleDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpSettleDate.Size = New System.Drawing.Size(125, 20)
        Me.dtpSettleDate.TabIndex = 1
        '
        'LblSettlementDate
        '
        Me.LblSettlementDate.Location = New System.Drawing.Point(12, 58)
        Me.LblSettlementDate.Name = "LblSettlementDate"
        Me.LblSettlementDate.Size = New System.Drawing.Size(88, 13)
        Me.LblSettlementDate.TabIndex = 0
        Me.LblSettlementDate.Text = "LblSettlementDate"
        '
        'gcUnsettleTran
        '
        Me.gcUnsettleTran.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcUnsettleTran.Location = New System.Drawing.Point(2, 2)
        Me.gcUnsettleTran.MainView = Me.GridView1
        Me.gcUnsettleTran.Name = "gcUnsettleTran"
        Me.gcUnsettleTran.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1, Me.RepositoryItemCalcEdit1, Me.RepositoryItemDateEdit1, Me.gccCmbBankAcc, Me.RepositoryItemCalcEdit2, Me.ChkSelectReverse, Me.DtpRevDate})
        Me.gcUnsettleTran.Size = New System.Drawing.Size(961, 288)
        Me.gcUnsettleTran.TabIndex = 38
        Me.gcUnsettleTran.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1, Me.GridViewReversal})
        '
        'GridView1
        '
        Me.GridView1.Appearance.SelectedRow.BackColor = System.Drawing.Color.Yellow
        Me.GridView1.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.chkSelect, Me.gccSCNetProceed, Me.gccSettlement, Me.gccAdjustment, Me.gccBankAcc, Me.gccFundCode, Me.gccStockCode, Me.gccTradeDate, Me.gccPayDate, Me.gccCounterParty, Me.gccMasterID, Me.gccTrnID, Me.gccPaymentEntity, Me.gccSettCurr, Me.gccRemarks})
        Me.GridView1.GridControl = Me.gcUnsettleTran
        Me.GridView1.IndicatorWidth = 30
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsCustomization.AllowGroup = False
        Me.GridView1.OptionsPrint.ExpandAllDetails = True
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button
        Me.GridView1.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'chkSelect
        '
        Me.chkSelect.Caption = "Select"
        Me.chkSelect.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.chkSelect.FieldName = "Selection"
        Me.chkSelect.Name = "chkSelect"
        Me.chkSelect.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.chkSelect.Visible = True
        Me.chkSelect.VisibleIndex = 0
        Me.chkSelect.Width = 50
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Caption = "Select"
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'gccSCNetProceed
        '
        Me.gccSCNetProceed.Caption = "Billing Amount"
        Me.gccSCNetProceed.DisplayFormat.FormatString = "{0:n}"
        Me.gccSCNetProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccSCNetProceed.FieldName = "SCNetProceed"
        Me.gccSCNetProceed.Name = "gccSCNetProceed"
        Me.gccSCNetProceed.OptionsColumn.AllowEdit = False
        Me.gccSCNetProceed.Visible = True
        Me.gccSCNetProceed.VisibleIndex = 1
        '
        'gccSettlement
        '
        Me.gccSettlement.Caption = "Settlement"
        Me.gccSettlement.DisplayFormat.FormatString = "{0:n}"
        Me.gccSettlement.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccSettlement.FieldName = "SCNetProceed2"
        Me.gccSettlement.Name = "gccSettlement"
        Me.gccSettlement.OptionsColumn.AllowEdit = False
        Me.gccSettlement.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "SCNetProceed2", "Total ={0:n}")})
        Me.gccSettlement.Visible = True
        Me.gccSettlement.VisibleIndex = 2
        Me.gccSettlement.Width = 67
        '
        'gccAdjustment
        '
        Me.gccAdjustment.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccAdjustment.AppearanceCell.Options.UseBackColor = True
        Me.gccAdjustment.Caption = "Adjustment"
        Me.gccAdjustment.DisplayFormat.FormatString = "{0:n}"
        Me.gccAdjustment.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccAdjustment.FieldName = "Adjustment"
        Me.gccAdjustment.Name = "gccAdjustment"
        Me.gccAdjustment.ToolTip = "Key in the value to adjustment the settlement amount"
        Me.gccAdjustment.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.gccAdjustment.Visible = True
        Me.gccAdjustment.VisibleIndex = 3
        '
        'gccBankAcc
        '
        Me.gccBankAcc.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccBankAcc.AppearanceCell.Options.UseBackColor = True
        Me.gccBankAcc.AppearanceHeader.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccBankAcc.AppearanceHeader.Options.UseBackColor = True
        Me.gccBankAcc.Caption = "Bank Acc No"
        Me.gccBankAcc.ColumnEdit = Me.gccCmbBankAcc
        Me.gccBankAcc.FieldName = "qBankAccNo"
        Me.gccBankAcc.Name = "gccBankAcc"
        Me.gccBankAcc.Visible = True
        Me.gccBankAcc.VisibleIndex = 4
        Me.gccBankAcc.Width = 82
        '
        'gccCmbBankAcc
        '
        Me.gccCmbBankAcc.AutoHeight = False
        Me.gccCmbBankAcc.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gccCmbBankAcc.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.gccCmbBankAcc.Name = "gccCmbBankAcc"
        '
        'gccFundCode
        '
        Me.gccFundCode.Caption = "Fund Code"
        Me.gccFundCode.FieldName = "qFundCode"
        Me.gccFundCode.Name = "gccFundCode"
        Me.gccFundCode.OptionsColumn.AllowEdit = False
        Me.gccFundCode.Visible = True
        Me.gccFundCode.VisibleIndex = 5
        Me.gccFundCode.Width = 64
        '
        'gccStockCode
        '
        Me.gccStockCode.Caption = "Stock Code"
        Me.gccStockCode.FieldName = "qStockCode"
        Me.gccStockCode.Name = "gccStockCode"
        Me.gccStockCode.OptionsColumn.AllowEdit = False
        Me.gccStockCode.Visible = True
        Me.gccStockCode.VisibleIndex = 6
        Me.gccStockCode.Width = 66
        '
        'gccTradeDate
        '
        Me.gccTradeDate.Caption = "Acc Date"
        Me.gccTradeDate.DisplayFormat.FormatString = "d"
        Me.gccTradeDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gccTradeDate.FieldName = "AccDate"
        Me.gccTradeDate.Name = "gccTradeDate"
        Me.gccTradeDate.OptionsColumn.AllowEdit = False
        Me.gccTradeDate.Visible = True
        Me.gccTradeDate.VisibleIndex = 7
        Me.gccTradeDate.Width = 66
        '
        'gccPayDate
        '
        Me.gccPayDate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccPayDate.AppearanceCell.Options.UseBackColor = True
        Me.gccPayDate.Caption = "Settlement Date"
        Me.gccPayDate.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.gccPayDate.FieldName = "PayDate"
        Me.gccPayDate.Name = "gccPayDate"
        Me.gccPayDate.Visible = True
        Me.gccPayDate.VisibleIndex = 8
        Me.gccPayDate.Width = 90
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        '
        'gccCounterParty
        '
        Me.gccCounterParty.Caption = "Counter Party"
        Me.gccCounterParty.FieldName = "qCPCode"
        Me.gccCounterParty.Name = "gccCounterParty"
        Me.gccCounterParty.OptionsColumn.AllowEdit = False
        Me.gccCounterParty.Visible = True
        Me.gccCounterParty.VisibleIndex = 9
        Me.gccCounterParty.Width = 80
        '
        'gccMasterID
        '
        Me.gccMasterID.Caption = "gccMasterID"
        Me.gccMasterID.FieldName = "qMasterID"
        Me.gccMasterID.Name = "gccMasterID"
        Me.gccMasterID.OptionsColumn.AllowEdit = False
        Me.gccMasterID.Visible = True
        Me.gccMasterID.VisibleIndex = 10
        '
        'gccTrnID
        '
        Me.gccTrnID.Caption = "Transaction ID"
        Me.gccTrnID.FieldName = "qEventTrxID"
        Me.gccTrnID.Name = "gccTrnID"
        Me.gccTrnID.OptionsColumn.AllowEdit = False
        Me.gccTrnID.Visible = True
        Me.gccTrnID.VisibleIndex = 11
        Me.gccTrnID.Width = 82
        '
        'gccPaymentEntity
        '
        Me.gccPaymentEntity.Caption = "Payment Entity"
        Me.gccPaymentEntity.FieldName = "PaymentEntity"
        Me.gccPaymentEntity.Name = "gccPaymentEntity"
        Me.gccPaymentEntity.OptionsColumn.AllowEdit = False
        Me.gccPaymentEntity.Visible = True
        Me.gccPaymentEntity.VisibleIndex = 12
        Me.gccPaymentEntity.Width = 85
        '
        'gccSettCurr
        '
        Me.gccSettCurr.Caption = "Settlement Currency"
        Me.gccSettCurr.FieldName = "SettCurrency"
        Me.gccSettCurr.Name = "gccSettCurr"
        Me.gccSettCurr.OptionsColumn.AllowEdit = False
        Me.gccSettCurr.Visible = True
        Me.gccSettCurr.VisibleIndex = 13
        Me.gccSettCurr.Width = 34
        '
        'gccRemarks
        '
        Me.gccRemarks.Caption = "gccRemarks"
        Me.gccRemarks.FieldName = "Remarks"
        Me.gccRemarks.Name = "gccRemarks"
        Me.gccRemarks.OptionsColumn.AllowEdit = False
        Me.gccRemarks.Visible = True
        Me.gccRemarks.VisibleIndex = 14
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'RepositoryItemCalcEdit2
        '
        Me.RepositoryItemCalcEdit2.AutoHeight = False
        Me.RepositoryItemCalcEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit2.Name = "RepositoryItemCalcEdit2"
        '
        'ChkSelectReverse
        '
        Me.ChkSelectReverse.AutoHeight = False
        Me.ChkSelectReverse.Caption = "Check"
        Me.ChkSelectReverse.Name = "ChkSelectReverse"
        '
        'DtpRevDate
        '
        Me.DtpRevDate.AutoHeight = False
        Me.DtpRevDate.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtpRevDate.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtpRevDate.Name = "DtpRevDate"
        '
        'GridViewReversal
        '
        Me.GridViewReversal.Appearance.SelectedRow.BackColor = System.Drawing.Color.Yellow
        Me.GridViewReversal.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridViewReversal.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GcRSelectReverse, Me.GcRFund, Me.GcRStock, Me.GcRProdType, Me.GcRTrnCode, Me.GcRDescription, Me.GcRAccDate, Me.GcRRevDate, Me.GcRSettleDate, Me.GcRSettleAmt, Me.GcRBankAmt, Me.GcRFCProceed, Me.GcRFXAmt, Me.GcRSettleID, Me.GcRPaymentModeID, Me.GcREventTrxID, Me.GcRAdjustment, Me.GcRSettCurrency})
        Me.GridViewReversal.GridControl = Me.gcUnsettleTran
        Me.GridViewReversal.Name = "GridViewReversal"
        Me.GridViewReversal.OptionsCustomization.AllowGroup = False
        Me.GridViewReversal.OptionsPrint.ExpandAllDetails = True
        Me.GridViewReversal.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridViewReversal.OptionsView.ColumnAutoWidth = False
        Me.GridViewReversal.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button
        Me.GridViewReversal.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        Me.GridViewReversal.OptionsView.ShowFooter = True
        Me.GridViewReversal.OptionsView.ShowGroupPanel = False
        '
        'GcRSelectReverse
        '
        Me.GcRSelectReverse.Caption = "GcRSelectReverse"
        Me.GcRSelectReverse.ColumnEdit = Me.ChkSelectReverse
        Me.GcRSelectReverse.FieldName = "Selection"
        Me.GcRSelectReverse.Name = "GcRSelectReverse"
        Me.GcRSelectReverse.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.GcRSelectReverse.Visible = True
        Me.GcRSelectReverse.VisibleIndex = 0
        '
        'GcRFund
        '
        Me.GcRFund.Caption = "GcRFund"
        Me.GcRFund.FieldName = "qFundCode"
        Me.GcRFund.Name = "GcRFund"
        Me.GcRFund.OptionsColumn.AllowEdit = False
        Me.GcRFund.Visible = True
        Me.GcRFund.VisibleIndex = 1
        '
        'GcRStock
        '
        Me.GcRStock.Caption = "GcRStock"
        Me.GcRStock.FieldName = "qStockCode"
        Me.GcRStock.Name = "GcRStock"
        Me.GcRStock.OptionsColumn.AllowEdit = False
        Me.GcRStock.Visible = True
        Me.GcRStock.VisibleIndex = 2
        '
        'GcRProdType
        '
        Me.GcRProdType.Caption = "GcRProdType"
        Me.GcRProdType.FieldName = "qProductType"
        Me.GcRProdType.Name = "GcRProdType"
        Me.GcRProdType.OptionsColumn.AllowEdit = False
        Me.GcRProdType.Visible = True
        Me.GcRProdType.VisibleIndex = 3
        '
        'GcRTrnCode
        '
        Me.GcRTrnCode.Caption = "GcRTrnCode"
        Me.GcRTrnCode.FieldName = "qTrnCode"
        Me.GcRTrnCode.Name = "GcRTrnCode"
        Me.GcRTrnCode.OptionsColumn.AllowEdit = False
        Me.GcRTrnCode.Visible = True
        Me.GcRTrnCode.VisibleIndex = 4
        '
        'GcRDescription
        '
        Me.GcRDescription.Caption = "GcRDescription"
        Me.GcRDescription.FieldName = "TrnDesc"
        Me.GcRDescription.Name = "GcRDescription"
        Me.GcRDescription.OptionsColumn.AllowEdit = False
        Me.GcRDescription.Visible = True
        Me.GcRDescription.VisibleIndex = 5
        '
        'GcRAccDate
        '
        Me.GcRAccDate.Caption = "GcRAccDate"
        Me.GcRAccDate.FieldName = "AccDate"
        Me.GcRAccDate.Name = "GcRAccDate"
        Me.GcRAccDate.OptionsColumn.AllowEdit = False
        Me.GcRAccDate.Visible = True
        Me.GcRAccDate.VisibleIndex = 6
        '
        'GcRRevDate
        '
        Me.GcRRevDate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GcRRevDate.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.GcRRevDate.AppearanceCell.Options.UseBackColor = True
        Me.GcRRevDate.AppearanceCell.Options.UseForeColor = True
        Me.GcRRevDate.Caption = "GcRRevDate"
        Me.GcRRevDate.ColumnEdit = Me.DtpRevDate
        Me.GcRRevDate.FieldName = "RevDate"
        Me.GcRRevDate.Name = "GcRRevDate"
        Me.GcRRevDate.Visible = True
        Me.GcRRevDate.VisibleIndex = 7
        '
        'GcRSettleDate
        '
        Me.GcRSettleDate.Caption = "GcRSettleDate"
        Me.GcRSettleDate.FieldName = "SettleDate"
        Me.GcRSettleDate.Name = "GcRSettleDate"
        Me.GcRSettleDate.OptionsColumn.AllowEdit = False
        Me.GcRSettleDate.Visible = True
        Me.GcRSettleDate.VisibleIndex = 8
        '
        'GcRSettleAmt
        '
        Me.GcRSettleAmt.Caption = "GcRSettleAmt"
        Me.GcRSettleAmt.DisplayFormat.FormatString = "{0:n}"
        Me.GcRSettleAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GcRSettleAmt.FieldName = "SettleAmt"
        Me.GcRSettleAmt.Name = "GcRSettleAmt"
        Me.GcRSettleAmt.OptionsColumn.AllowEdit = False
        Me.GcRSettleAmt.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "SettleAmt", "Total = {0:N2}", "1")})
        Me.GcRSettleAmt.Visible = True
        Me.GcRSettleAmt.VisibleIndex = 9
        '
        'GcRBankAmt
        '
        Me.GcRBankAmt.Caption = "GcRBankAmt"
        Me.GcRBankAmt.DisplayFormat.FormatString = "{0:n}"
        Me.GcRBankAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GcRBankAmt.FieldName = "BankedAmt"
        Me.GcRBankAmt.Name = "GcRBankAmt"
        Me.GcRBankAmt.OptionsColumn.AllowEdit = False
        Me.GcRBankAmt.Visible = True
        Me.GcRBankAmt.VisibleIndex = 10
        '
        'GcRFCProceed
        '
        Me.GcRFCProceed.Caption = "GcRFCProceed"
        Me.GcRFCProceed.FieldName = "FCProceed"
        Me.GcRFCProceed.Name = "GcRFCProceed"
        Me.GcRFCProceed.OptionsColumn.AllowEdit = False
        Me.GcRFCProceed.Visible = True
        Me.GcRFCProceed.VisibleIndex = 11
        '
        'GcRFXAmt
        '
        Me.GcRFXAmt.Caption = "GcRFXAmt"
        Me.GcRFXAmt.DisplayFormat.FormatString = "{0:n}"
        Me.GcRFXAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GcRFXAmt.FieldName = "FXGainsAmt"
        Me.GcRFXAmt.Name = "GcRFXAmt"
        Me.GcRFXAmt.OptionsColumn.AllowEdit = False
        Me.GcRFXAmt.Visible = True
        Me.GcRFXAmt.VisibleIndex = 12
        '
        'GcRSettleID
        '
        Me.GcRSettleID.Caption = "GcRSettleID"
        Me.GcRSettleID.FieldName = "qSettleID"
        Me.GcRSettleID.Name = "GcRSettleID"
        Me.GcRSettleID.OptionsColumn.AllowEdit = False
        Me.GcRSettleID.Visible = True
        Me.GcRSettleID.VisibleIndex = 13
        '
        'GcRPaymentModeID
        '
        Me.GcRPaymentModeID.Caption = "GcRPaymentModeID"
        Me.GcRPaymentModeID.FieldName = "qPaymentModeID"
        Me.GcRPaymentModeID.Name = "GcRPaymentModeID"
        Me.GcRPaymentModeID.OptionsColumn.AllowEdit = False
        Me.GcRPaymentModeID.Visible = True
        Me.GcRPaymentModeID.VisibleIndex = 14
        '
        'GcREventTrxID
        '
        Me.GcREventTrxID.Caption = "GcREventTrxID"
        Me.GcREventTrxID.FieldName = "EventID"
        Me.GcREventTrxID.Name = "GcREventTrxID"
        Me.GcREventTrxID.OptionsColumn.AllowEdit = False
        Me.GcREventTrxID.Visible = True
        Me.GcREventTrxID.VisibleIndex = 15
        '
        'GcRAdjustment
        '
        Me.GcRAdjustment.Caption = "Adjustment"
        Me.GcRAdjustment.DisplayFormat.FormatString = "{0:n}"
        Me.GcRAdjustment.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GcRAdjustment.FieldName = "RoundAdj"
        Me.GcRAdjustment.Name = "GcRAdjustment"
        Me.GcRAdjustment.OptionsColumn.AllowEdit = False
        '
        'GcRSettCurrency
        '
        Me.GcRSettCurrency.Caption = "Settlement Currency"
        Me.GcRSettCurrency.FieldName = "qCurrencyCode"
        Me.GcRSettCurrency.Name = "GcRSettCurrency"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.gcUnsettleTran)
        Me.PanelControl2.Controls.Add(Me.GcPaymentInfo)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(0, 154)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(965, 395)
        Me.PanelControl2.TabIndex = 39
        '
        'GcPaymentInfo
        '
        Me.GcPaymentInfo.Controls.Add(Me.LabelSettleRisk)
        Me.GcPaymentInfo.Controls.Add(Me.lstRemarks)
        Me.GcPaymentInfo.Controls.Add(Me.PanelControl3)
        Me.GcPaymentInfo.Controls.Add(Me.LblRemarks)
        Me.GcPaymentInfo.Controls.Add(Me.LblPayRef)
        Me.GcPaymentInfo.Controls.Add(Me.txtPayRef)
        Me.GcPaymentInfo.Controls.Add(Me.chkBackdated)
        Me.GcPaymentInfo.Controls.Add(Me.dtpAccDate)
        Me.GcPaymentInfo.Controls.Add(Me.LblAccDate)
        Me.GcPaymentInfo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GcPaymentInfo.Location = New System.Drawing.Point(2, 290)
        Me.GcPaymentInfo.Name = "GcPaymentInfo"
        Me.GcPaymentInfo.Size = New System.Drawing.Size(961, 103)
        Me.GcPaymentInfo.TabIndex = 39
        Me.GcPaymentInfo.Text = "GcPaymentInfo"
        '
        'LabelSettleRisk
        '
        Me.LabelSettleRisk.Location = New System.Drawing.Point(128, 71)
        Me.LabelSettleRisk.Name = "LabelSettleRisk"
        Me.LabelSettleRisk.Size = New System.Drawing.Size(72, 13)
        Me.LabelSettleRisk.TabIndex = 29
        Me.LabelSettleRisk.Text = "LabelSettleRisk"
        '
        'lstRemarks
        '
        Me.lstRemarks.Location = New System.Drawing.Point(398, 54)
        Me.lstRemarks.Name = "lstRemarks"
        Me.lstRemarks.Size = New System.Drawing.Size(332, 20)
        Me.lstRemarks.TabIndex = 28
        Me.lstRemarks.Visible = False
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.btnSaveSett)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl3.Location = New System.Drawing.Point(739, 20)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(220, 81)
        Me.PanelControl3.TabIndex = 27
        '
        'btnSaveSett
        '
        Me.btnSaveSett.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSaveSett.ImageOptions.Image = My.Resources.Resources.Fendaren_Save
        Me.btnSaveSett.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSaveSett.Location = New System.Drawing.Point(117, 12)
        Me.btnSaveSett.Name = "btnSaveSett"
        Me.btnSaveSett.Size = New System.Drawing.Size(100, 56)
        ToolTipTitleItem3.Text = vbCrLf
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        Me.btnSaveSett.SuperTip = SuperToolTip3
        Me.btnSaveSett.TabIndex = 14
        Me.btnSaveSett.Text = "btnSaveSett"
        Me.btnSaveSett.ToolTip = "Click here to settle the selected records"
        '
        'LblRemarks
        '
        Me.LblRemarks.Location = New System.Drawing.Point(280, 57)
        Me.LblRemarks.Name = "LblRemarks"
        Me.LblRemarks.Size = New System.Drawing.Size(54, 13)
        Me.LblRemarks.TabIndex = 17
        Me.LblRemarks.Text = "LblRemarks"
        Me.LblRemarks.Visible = False
        '
        'LblPayRef
        '
        Me.LblPayRef.Location = New System.Drawing.Point(280, 31)
        Me.LblPayRef.Name = "LblPayRef"
        Me.LblPayRef.Size = New System.Drawing.Size(49, 13)
        Me.LblPayRef.TabIndex = 16
        Me.LblPayRef.Text = "LblPayRef"
        Me.LblPayRef.Visible = False
        '
        'txtPayRef
        '
        Me.txtPayRef.Location = New System.Drawing.Point(398, 28)
        Me.txtPayRef.Name = "txtPayRef"
        Me.txtPayRef.Size = New System.Drawing.Size(200, 20)
        Me.txtPayRef.TabIndex = 15
        Me.txtPayRef.Visible = False
        '
        'chkBackdated
        '
        Me.chkBackdated.Location = New System.Drawing.Point(128, 50)
        Me.chkBackdated.Name = "chkBackdated"
        Me.chkBackdated.Properties.Caption = "chkBackdated"
        Me.chkBackdated.Size = New System.Drawing.Size(93, 19)
        Me.chkBackdated.TabIndex = 10
        Me.chkBackdated.ToolTip = vbCrLf
        '
        'dtpAccDate
        '
        Me.dtpAccDate.EditValue = Nothing
        Me.dtpAccDate.Location = New System.Drawing.Point(130, 28)
        Me.dtpAccDate.Name = "dtpAccDate"
        Me.dtpAccDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpAccDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpAccDate.Size = New System.Drawing.Size(125, 20)
        Me.dtpAccDate.TabIndex = 1
        Me.dtpAccDate.ToolTip = "Please enter the Settlement Date"
        '
        'LblAccDate
        '
        Me.LblAccDate.Location = New System.Drawing.Point(20, 31)
        Me.LblAccDate.Name = "LblAccDate"
        Me.LblAccDate.Size = New System.Drawing.Size(53, 13)
        Me.LblAccDate.TabIndex = 0
        Me.LblAccDate.Text = "LblAccDate"
        '
        'UcRSBLSettlement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "UcRSBLSettlement"
        Me.Size = New System.Drawing.Size(965, 549)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.GcFilterInformation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GcFilterInformation.ResumeLayout(False)
        Me.GcFilterInformation.PerformLayout()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBroker.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcSettleInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GcSettleInfo.ResumeLayout(False)
        Me.GcSettleInfo.PerformLayout()
        CType(Me.CmbAction.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSelectAll.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSettleDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcUnsettleTran, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccCmbBankAcc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkSelectReverse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtpRevDate.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtpRevDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewReversal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.GcPaymentInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GcPaymentInfo.ResumeLayout(False)
        Me.GcPaymentInfo.PerformLayout()
        CType(Me.lstRemarks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.txtPayRef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBackdated.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAccDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GcSettleInfo As DevExpress.XtraEditors.GroupControl
    Friend WithEvents dtpSettleDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblSettlementDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnListTran As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkSelectAll As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents gcUnsettleTran As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents chkSelect As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents gccSettlement As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents gccBankAcc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccTradeDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccPayDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemDateEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents gccCounterParty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccTrnID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccPaymentEntity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccSettCurr As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GcFilterInformation As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LblBrokerCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GcPaymentInfo As DevExpress.XtraEditors.GroupControl
    Friend WithEvents dtpAccDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblAccDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkBackdated As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnSaveSett As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblPayRef As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPayRef As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblRemarks As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbBroker As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gccCmbBankAcc As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents lstRemarks As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GridViewReversal As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ChkSelectReverse As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents GcRSelectReverse As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GcRFund As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GcRStock As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GcRDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GcRAccDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GcRSettleDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GcRSettleAmt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GcRBankAmt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GcRFXAmt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GcRSettleID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GcRPaymentModeID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GcREventTrxID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DtpRevDate As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents GcRRevDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GcRProdType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GcRTrnCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GcRFCProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelSettleRisk As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbAction As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LblAction As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gccRemarks As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMasterID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAdjustment As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GcRAdjustment As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GcRSettCurrency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccSCNetProceed As DevExpress.XtraGrid.Columns.GridColumn
End Class
