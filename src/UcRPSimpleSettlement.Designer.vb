Partial Class UcRPSimpleSettlement
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRPSimpleSettlement))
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
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.cmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.cmbBroker = New FendarenControls.FendarenLookUpEdit()
        Me.cmbFundGrp = New FendarenControls.FendarenLookUpEdit()
        Me.cboTran = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LblTransaction = New DevExpress.XtraEditors.LabelControl()
        Me.cboUnitTrust = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LblUnitTrust = New DevExpress.XtraEditors.LabelControl()
        Me.LblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.LblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.LblBrokerCode = New DevExpress.XtraEditors.LabelControl()
        Me.LblOmnibusAcc = New DevExpress.XtraEditors.LabelControl()
        Me.GcSettleInfo = New DevExpress.XtraEditors.GroupControl()
        Me.CmbAction = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LblAction = New DevExpress.XtraEditors.LabelControl()
        Me.CmbProductType = New FendarenControls.FendarenLookUpEdit()
        Me.chkSelectAll = New DevExpress.XtraEditors.CheckEdit()
        Me.btnListTran = New DevExpress.XtraEditors.SimpleButton()
        Me.LblProductType = New DevExpress.XtraEditors.LabelControl()
        Me.dtpSettleDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblSettlementDate = New DevExpress.XtraEditors.LabelControl()
        Me.gcUnsettleTran = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.chkSelect = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.gccSCProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSettlement = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAdjustment = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.gccTrnCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBankAcc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCmbBankAcc = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.gccBankAcc2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColExchgRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.gccFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFundName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStockName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFCProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMaturityDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPayDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.gccCounterParty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTrnID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPaymentEntity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSettleGroup = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStockCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSettCurr = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccUnit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccUT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccRemarks = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCapProcessDate = New DevExpress.XtraGrid.Columns.GridColumn()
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
        Me.gccRemarksRev = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.GcForexTrns = New DevExpress.XtraEditors.GroupControl()
        Me.cmbCPCode = New FendarenControls.FendarenLookUpEdit()
        Me.LblCPCode = New DevExpress.XtraEditors.LabelControl()
        Me.CalcExchangeRate = New DevExpress.XtraEditors.CalcEdit()
        Me.LblExchangeRate = New DevExpress.XtraEditors.LabelControl()
        Me.cmbCurrPair = New FendarenControls.FendarenLookUpEdit()
        Me.lblCurrencyPair = New DevExpress.XtraEditors.LabelControl()
        Me.dtpForexAccDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblForexAccDate = New DevExpress.XtraEditors.LabelControl()
        Me.LblFundSelectionMessage = New DevExpress.XtraEditors.LabelControl()
        Me.btnForex = New DevExpress.XtraEditors.SimpleButton()
        Me.ChkForex = New DevExpress.XtraEditors.CheckEdit()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.chkFutureSettlement = New DevExpress.XtraEditors.CheckEdit()
        Me.btnSaveSett = New DevExpress.XtraEditors.SimpleButton()
        Me.GcPaymentInfo = New DevExpress.XtraEditors.GroupControl()
        Me.LabelSettleRisk = New DevExpress.XtraEditors.LabelControl()
        Me.lstRemarks = New DevExpress.XtraEditors.TextEdit()
        Me.cmbPayMode = New FendarenControls.FendarenLookUpEdit()
        Me.LblRemarks = New DevExpress.XtraEditors.LabelControl()
        Me.LblPayRef = New DevExpress.XtraEditors.LabelControl()
        Me.txtPayRef = New DevExpress.XtraEditors.TextEdit()
        Me.chkBackdated = New DevExpress.XtraEditors.CheckEdit()
        Me.LblPaymentMode = New DevExpress.XtraEditors.LabelControl()
        Me.dtpAccDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblAccDate = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GcFilterInformation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GcFilterInformation.SuspendLayout()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBroker.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundGrp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTran.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboUnitTrust.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcSettleInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GcSettleInfo.SuspendLayout()
        CType(Me.CmbAction.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbProductType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSelectAll.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSettleDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcUnsettleTran, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccCmbBankAcc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkSelectReverse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtpRevDate.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtpRevDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewReversal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.GcForexTrns, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GcForexTrns.SuspendLayout()
        CType(Me.cmbCPCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcExchangeRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCurrPair.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpForexAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpForexAccDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkForex.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.chkFutureSettlement.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcPaymentInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GcPaymentInfo.SuspendLayout()
        CType(Me.lstRemarks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPayMode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.PanelControl1.Size = New System.Drawing.Size(1211, 169)
        Me.PanelControl1.TabIndex = 37
        '
        'GcFilterInformation
        '
        Me.GcFilterInformation.Controls.Add(Me.btnRefresh)
        Me.GcFilterInformation.Controls.Add(Me.cmbFundCode)
        Me.GcFilterInformation.Controls.Add(Me.cmbStockCode)
        Me.GcFilterInformation.Controls.Add(Me.cmbBroker)
        Me.GcFilterInformation.Controls.Add(Me.cmbFundGrp)
        Me.GcFilterInformation.Controls.Add(Me.cboTran)
        Me.GcFilterInformation.Controls.Add(Me.LblTransaction)
        Me.GcFilterInformation.Controls.Add(Me.cboUnitTrust)
        Me.GcFilterInformation.Controls.Add(Me.LblUnitTrust)
        Me.GcFilterInformation.Controls.Add(Me.LblFundCode)
        Me.GcFilterInformation.Controls.Add(Me.LblStockCode)
        Me.GcFilterInformation.Controls.Add(Me.LblBrokerCode)
        Me.GcFilterInformation.Controls.Add(Me.LblOmnibusAcc)
        Me.GcFilterInformation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GcFilterInformation.Location = New System.Drawing.Point(257, 2)
        Me.GcFilterInformation.Name = "GcFilterInformation"
        Me.GcFilterInformation.Size = New System.Drawing.Size(952, 165)
        Me.GcFilterInformation.TabIndex = 1
        Me.GcFilterInformation.Text = "GcFilterInformation"
        '
        'btnRefresh
        '
        Me.btnRefresh.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnRefresh.ImageOptions.Image = CType(resources.GetObject("btnRefresh.ImageOptions.Image"), System.Drawing.Image)
        Me.btnRefresh.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnRefresh.Location = New System.Drawing.Point(573, 67)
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
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(392, 51)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(175, 20)
        Me.cmbFundCode.TabIndex = 28
        '
        'cmbStockCode
        '
        Me.cmbStockCode.Location = New System.Drawing.Point(114, 103)
        Me.cmbStockCode.Name = "cmbStockCode"
        Me.cmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.cmbStockCode.Properties.DropDownRows = 8
        Me.cmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbStockCode.Properties.HotTrackItems = False
        Me.cmbStockCode.Properties.NullText = ""
        Me.cmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.cmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbStockCode.Size = New System.Drawing.Size(175, 20)
        Me.cmbStockCode.TabIndex = 27
        '
        'cmbBroker
        '
        Me.cmbBroker.Location = New System.Drawing.Point(114, 77)
        Me.cmbBroker.Name = "cmbBroker"
        Me.cmbBroker.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.cmbBroker.Properties.DropDownRows = 8
        Me.cmbBroker.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbBroker.Properties.HotTrackItems = False
        Me.cmbBroker.Properties.NullText = ""
        Me.cmbBroker.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.cmbBroker.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbBroker.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbBroker.Size = New System.Drawing.Size(175, 20)
        Me.cmbBroker.TabIndex = 26
        '
        'cmbFundGrp
        '
        Me.cmbFundGrp.Location = New System.Drawing.Point(114, 51)
        Me.cmbFundGrp.Name = "cmbFundGrp"
        Me.cmbFundGrp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.cmbFundGrp.Properties.DropDownRows = 8
        Me.cmbFundGrp.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbFundGrp.Properties.HotTrackItems = False
        Me.cmbFundGrp.Properties.NullText = ""
        Me.cmbFundGrp.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.cmbFundGrp.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbFundGrp.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundGrp.Size = New System.Drawing.Size(175, 20)
        Me.cmbFundGrp.TabIndex = 25
        '
        'cboTran
        '
        Me.cboTran.Location = New System.Drawing.Point(392, 103)
        Me.cboTran.Name = "cboTran"
        Me.cboTran.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboTran.Properties.Items.AddRange(New Object() {"Select All", "Purchase & Sales", "Others"})
        Me.cboTran.Size = New System.Drawing.Size(175, 20)
        Me.cboTran.TabIndex = 18
        '
        'LblTransaction
        '
        Me.LblTransaction.Location = New System.Drawing.Point(308, 106)
        Me.LblTransaction.Name = "LblTransaction"
        Me.LblTransaction.Size = New System.Drawing.Size(69, 13)
        Me.LblTransaction.TabIndex = 17
        Me.LblTransaction.Text = "LblTransaction"
        '
        'cboUnitTrust
        '
        Me.cboUnitTrust.Location = New System.Drawing.Point(392, 77)
        Me.cboUnitTrust.Name = "cboUnitTrust"
        Me.cboUnitTrust.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboUnitTrust.Properties.Items.AddRange(New Object() {"Non Unit Trust", "Unit Trust"})
        Me.cboUnitTrust.Size = New System.Drawing.Size(175, 20)
        Me.cboUnitTrust.TabIndex = 16
        '
        'LblUnitTrust
        '
        Me.LblUnitTrust.Location = New System.Drawing.Point(308, 81)
        Me.LblUnitTrust.Name = "LblUnitTrust"
        Me.LblUnitTrust.Size = New System.Drawing.Size(57, 13)
        Me.LblUnitTrust.TabIndex = 14
        Me.LblUnitTrust.Text = "LblUnitTrust"
        '
        'LblFundCode
        '
        Me.LblFundCode.Location = New System.Drawing.Point(308, 54)
        Me.LblFundCode.Name = "LblFundCode"
        Me.LblFundCode.Size = New System.Drawing.Size(62, 13)
        Me.LblFundCode.TabIndex = 12
        Me.LblFundCode.Text = "LblFundCode"
        '
        'LblStockCode
        '
        Me.LblStockCode.Location = New System.Drawing.Point(25, 106)
        Me.LblStockCode.Name = "LblStockCode"
        Me.LblStockCode.Size = New System.Drawing.Size(64, 13)
        Me.LblStockCode.TabIndex = 10
        Me.LblStockCode.Text = "LblStockCode"
        '
        'LblBrokerCode
        '
        Me.LblBrokerCode.Location = New System.Drawing.Point(25, 81)
        Me.LblBrokerCode.Name = "LblBrokerCode"
        Me.LblBrokerCode.Size = New System.Drawing.Size(69, 13)
        Me.LblBrokerCode.TabIndex = 2
        Me.LblBrokerCode.Text = "LblBrokerCode"
        '
        'LblOmnibusAcc
        '
        Me.LblOmnibusAcc.Location = New System.Drawing.Point(25, 54)
        Me.LblOmnibusAcc.Name = "LblOmnibusAcc"
        Me.LblOmnibusAcc.Size = New System.Drawing.Size(71, 13)
        Me.LblOmnibusAcc.TabIndex = 0
        Me.LblOmnibusAcc.Text = "LblOmnibusAcc"
        '
        'GcSettleInfo
        '
        Me.GcSettleInfo.Controls.Add(Me.CmbAction)
        Me.GcSettleInfo.Controls.Add(Me.LblAction)
        Me.GcSettleInfo.Controls.Add(Me.CmbProductType)
        Me.GcSettleInfo.Controls.Add(Me.chkSelectAll)
        Me.GcSettleInfo.Controls.Add(Me.btnListTran)
        Me.GcSettleInfo.Controls.Add(Me.LblProductType)
        Me.GcSettleInfo.Controls.Add(Me.dtpSettleDate)
        Me.GcSettleInfo.Controls.Add(Me.LblSettlementDate)
        Me.GcSettleInfo.Dock = System.Windows.Forms.DockStyle.Left
        Me.GcSettleInfo.Location = New System.Drawing.Point(2, 2)
        Me.GcSettleInfo.Name = "GcSettleInfo"
        Me.GcSettleInfo.Size = New System.Drawing.Size(255, 165)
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
        Me.CmbAction.TabIndex = 27
        '
        'LblAction
        '
        Me.LblAction.Location = New System.Drawing.Point(12, 32)
        Me.LblAction.Name = "LblAction"
        Me.LblAction.Size = New System.Drawing.Size(43, 13)
        Me.LblAction.TabIndex = 26
        Me.LblAction.Text = "LblAction"
        '
        'CmbProductType
        '
        Me.CmbProductType.Location = New System.Drawing.Point(106, 78)
        Me.CmbProductType.Name = "CmbProductType"
        Me.CmbProductType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbProductType.Properties.DropDownRows = 8
        Me.CmbProductType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbProductType.Properties.HotTrackItems = False
        Me.CmbProductType.Properties.NullText = ""
        Me.CmbProductType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.CmbProductType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbProductType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbProductType.Size = New System.Drawing.Size(125, 20)
        Me.CmbProductType.TabIndex = 25
        '
        'chkSelectAll
        '
        Me.chkSelectAll.Location = New System.Drawing.Point(10, 141)
        Me.chkSelectAll.Name = "chkSelectAll"
        Me.chkSelectAll.Properties.Caption = "chkSelectAll"
        Me.chkSelectAll.Size = New System.Drawing.Size(83, 18)
        Me.chkSelectAll.TabIndex = 9
        '
        'btnListTran
        '
        Me.btnListTran.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnListTran.ImageOptions.Image = CType(resources.GetObject("btnListTran.ImageOptions.Image"), System.Drawing.Image)
        Me.btnListTran.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnListTran.Location = New System.Drawing.Point(106, 104)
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
        'LblProductType
        '
        Me.LblProductType.Location = New System.Drawing.Point(12, 81)
        Me.LblProductType.Name = "LblProductType"
        Me.LblProductType.Size = New System.Drawing.Size(74, 13)
        Me.LblProductType.TabIndex = 2
        Me.LblProductType.Text = "LblProductType"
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
        Me.gcUnsettleTran.Size = New System.Drawing.Size(1207, 230)
        Me.gcUnsettleTran.TabIndex = 38
        Me.gcUnsettleTran.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1, Me.GridViewReversal})
        '
        'GridView1
        '
        Me.GridView1.Appearance.SelectedRow.BackColor = System.Drawing.Color.Yellow
        Me.GridView1.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.chkSelect, Me.gccSCProceed, Me.gccSettlement, Me.gccAdjustment, Me.gccTrnCode, Me.gccBankAcc, Me.gccBankAcc2, Me.gvColExchgRate, Me.gccFundCode, Me.gccFundName, Me.gccStockCode, Me.gccStockName, Me.gccFCProceed, Me.gccTradeDate, Me.gccMaturityDate, Me.gccPayDate, Me.gccCounterParty, Me.gccTrnID, Me.gccPaymentEntity, Me.gccSettleGroup, Me.gccStockCurrency, Me.gccSettCurr, Me.gccUnit, Me.gccTax, Me.gccUT, Me.gccRemarks, Me.gccCapProcessDate})
        Me.GridView1.GridControl = Me.gcUnsettleTran
        Me.GridView1.IndicatorWidth = 30
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsCustomization.AllowGroup = False
        Me.GridView1.OptionsPrint.ExpandAllDetails = True
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.CheckedItems
        Me.GridView1.OptionsView.RowAutoHeight = True
        Me.GridView1.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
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
        'gccSCProceed
        '
        Me.gccSCProceed.Caption = "SC Proceed"
        Me.gccSCProceed.DisplayFormat.FormatString = "{0:n}"
        Me.gccSCProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccSCProceed.FieldName = "SCNetProceed"
        Me.gccSCProceed.Name = "gccSCProceed"
        Me.gccSCProceed.OptionsColumn.AllowEdit = False
        Me.gccSCProceed.Visible = True
        Me.gccSCProceed.VisibleIndex = 1
        Me.gccSCProceed.Width = 67
        '
        'gccSettlement
        '
        Me.gccSettlement.Caption = "Settlement"
        Me.gccSettlement.DisplayFormat.FormatString = "{0:n}"
        Me.gccSettlement.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccSettlement.FieldName = "SCNetProceed2"
        Me.gccSettlement.Name = "gccSettlement"
        Me.gccSettlement.OptionsColumn.AllowEdit = False
        Me.gccSettlement.OptionsColumn.FixedWidth = True
        Me.gccSettlement.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "SCNetProceed2", "Total = {0:N2}", "1")})
        Me.gccSettlement.Visible = True
        Me.gccSettlement.VisibleIndex = 2
        Me.gccSettlement.Width = 150
        '
        'gccAdjustment
        '
        Me.gccAdjustment.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccAdjustment.AppearanceCell.Options.UseBackColor = True
        Me.gccAdjustment.Caption = "Adjustment"
        Me.gccAdjustment.ColumnEdit = Me.RepositoryItemCalcEdit1
        Me.gccAdjustment.FieldName = "Adjustment"
        Me.gccAdjustment.Name = "gccAdjustment"
        Me.gccAdjustment.ToolTip = "Key in the value to adjustment the settlement amount"
        Me.gccAdjustment.Visible = True
        Me.gccAdjustment.VisibleIndex = 3
        Me.gccAdjustment.Width = 80
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'gccTrnCode
        '
        Me.gccTrnCode.Caption = "Trn Code"
        Me.gccTrnCode.FieldName = "qTrnCode"
        Me.gccTrnCode.Name = "gccTrnCode"
        Me.gccTrnCode.OptionsColumn.AllowEdit = False
        Me.gccTrnCode.Visible = True
        Me.gccTrnCode.VisibleIndex = 4
        Me.gccTrnCode.Width = 57
        '
        'gccBankAcc
        '
        Me.gccBankAcc.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccBankAcc.AppearanceCell.Options.UseBackColor = True
        Me.gccBankAcc.AppearanceHeader.BackColor = System.Drawing.Color.Transparent
        Me.gccBankAcc.AppearanceHeader.Options.UseBackColor = True
        Me.gccBankAcc.Caption = "Bank Acc No"
        Me.gccBankAcc.ColumnEdit = Me.gccCmbBankAcc
        Me.gccBankAcc.FieldName = "qBankAccNo"
        Me.gccBankAcc.Name = "gccBankAcc"
        Me.gccBankAcc.Visible = True
        Me.gccBankAcc.VisibleIndex = 5
        Me.gccBankAcc.Width = 82
        '
        'gccCmbBankAcc
        '
        Me.gccCmbBankAcc.AutoHeight = False
        Me.gccCmbBankAcc.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gccCmbBankAcc.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.gccCmbBankAcc.Name = "gccCmbBankAcc"
        '
        'gccBankAcc2
        '
        Me.gccBankAcc2.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccBankAcc2.AppearanceCell.Options.UseBackColor = True
        Me.gccBankAcc2.AppearanceHeader.BackColor = System.Drawing.Color.Transparent
        Me.gccBankAcc2.AppearanceHeader.Options.UseBackColor = True
        Me.gccBankAcc2.Caption = "BankAccNo2"
        Me.gccBankAcc2.FieldName = "qBankAccNo2"
        Me.gccBankAcc2.Name = "gccBankAcc2"
        Me.gccBankAcc2.Width = 82
        '
        'gvColExchgRate
        '
        Me.gvColExchgRate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColExchgRate.AppearanceCell.Options.UseBackColor = True
        Me.gvColExchgRate.Caption = "gvColExchgRate"
        Me.gvColExchgRate.ColumnEdit = Me.RepositoryItemCalcEdit2
        Me.gvColExchgRate.FieldName = "CurrExchgRate"
        Me.gvColExchgRate.Name = "gvColExchgRate"
        Me.gvColExchgRate.Visible = True
        Me.gvColExchgRate.VisibleIndex = 6
        '
        'RepositoryItemCalcEdit2
        '
        Me.RepositoryItemCalcEdit2.AutoHeight = False
        Me.RepositoryItemCalcEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit2.Name = "RepositoryItemCalcEdit2"
        '
        'gccFundCode
        '
        Me.gccFundCode.Caption = "Fund Code"
        Me.gccFundCode.FieldName = "qFundCode"
        Me.gccFundCode.Name = "gccFundCode"
        Me.gccFundCode.OptionsColumn.AllowEdit = False
        Me.gccFundCode.Visible = True
        Me.gccFundCode.VisibleIndex = 7
        Me.gccFundCode.Width = 64
        '
        'gccFundName
        '
        Me.gccFundName.Caption = "Fund Name"
        Me.gccFundName.FieldName = "FundName"
        Me.gccFundName.Name = "gccFundName"
        Me.gccFundName.OptionsColumn.AllowEdit = False
        Me.gccFundName.Visible = True
        Me.gccFundName.VisibleIndex = 8
        Me.gccFundName.Width = 66
        '
        'gccStockCode
        '
        Me.gccStockCode.Caption = "Stock Code"
        Me.gccStockCode.FieldName = "qStockCode"
        Me.gccStockCode.Name = "gccStockCode"
        Me.gccStockCode.OptionsColumn.AllowEdit = False
        Me.gccStockCode.Visible = True
        Me.gccStockCode.VisibleIndex = 9
        Me.gccStockCode.Width = 66
        '
        'gccStockName
        '
        Me.gccStockName.Caption = "Stock Short Name"
        Me.gccStockName.FieldName = "StockName"
        Me.gccStockName.Name = "gccStockName"
        Me.gccStockName.OptionsColumn.AllowEdit = False
        Me.gccStockName.Visible = True
        Me.gccStockName.VisibleIndex = 10
        Me.gccStockName.Width = 113
        '
        'gccFCProceed
        '
        Me.gccFCProceed.Caption = "FC Proceed"
        Me.gccFCProceed.DisplayFormat.FormatString = "{0:n}"
        Me.gccFCProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccFCProceed.FieldName = "FCProceed"
        Me.gccFCProceed.Name = "gccFCProceed"
        Me.gccFCProceed.OptionsColumn.AllowEdit = False
        Me.gccFCProceed.Visible = True
        Me.gccFCProceed.VisibleIndex = 11
        Me.gccFCProceed.Width = 67
        '
        'gccTradeDate
        '
        Me.gccTradeDate.Caption = "Trade Date"
        Me.gccTradeDate.DisplayFormat.FormatString = "d"
        Me.gccTradeDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gccTradeDate.FieldName = "TradeDate"
        Me.gccTradeDate.Name = "gccTradeDate"
        Me.gccTradeDate.OptionsColumn.AllowEdit = False
        Me.gccTradeDate.Visible = True
        Me.gccTradeDate.VisibleIndex = 12
        Me.gccTradeDate.Width = 66
        '
        'gccMaturityDate
        '
        Me.gccMaturityDate.Caption = "Maturity Date"
        Me.gccMaturityDate.DisplayFormat.FormatString = "d"
        Me.gccMaturityDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gccMaturityDate.FieldName = "MaturityDate"
        Me.gccMaturityDate.Name = "gccMaturityDate"
        Me.gccMaturityDate.OptionsColumn.AllowEdit = False
        Me.gccMaturityDate.Width = 66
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
        Me.gccPayDate.VisibleIndex = 13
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
        Me.gccCounterParty.VisibleIndex = 14
        Me.gccCounterParty.Width = 80
        '
        'gccTrnID
        '
        Me.gccTrnID.Caption = "Transaction ID"
        Me.gccTrnID.FieldName = "qEventTrxID"
        Me.gccTrnID.Name = "gccTrnID"
        Me.gccTrnID.OptionsColumn.AllowEdit = False
        Me.gccTrnID.Visible = True
        Me.gccTrnID.VisibleIndex = 15
        Me.gccTrnID.Width = 82
        '
        'gccPaymentEntity
        '
        Me.gccPaymentEntity.Caption = "Payment Entity"
        Me.gccPaymentEntity.FieldName = "PaymentEntity"
        Me.gccPaymentEntity.Name = "gccPaymentEntity"
        Me.gccPaymentEntity.OptionsColumn.AllowEdit = False
        Me.gccPaymentEntity.Visible = True
        Me.gccPaymentEntity.VisibleIndex = 16
        Me.gccPaymentEntity.Width = 85
        '
        'gccSettleGroup
        '
        Me.gccSettleGroup.Caption = "gccSettleGroup"
        Me.gccSettleGroup.FieldName = "SettleGroup"
        Me.gccSettleGroup.Name = "gccSettleGroup"
        Me.gccSettleGroup.OptionsColumn.AllowEdit = False
        Me.gccSettleGroup.Visible = True
        Me.gccSettleGroup.VisibleIndex = 17
        '
        'gccStockCurrency
        '
        Me.gccStockCurrency.Caption = "Stock Currency"
        Me.gccStockCurrency.FieldName = "StockCurrency"
        Me.gccStockCurrency.Name = "gccStockCurrency"
        Me.gccStockCurrency.OptionsColumn.AllowEdit = False
        Me.gccStockCurrency.Visible = True
        Me.gccStockCurrency.VisibleIndex = 18
        Me.gccStockCurrency.Width = 85
        '
        'gccSettCurr
        '
        Me.gccSettCurr.Caption = "Settlement Currency"
        Me.gccSettCurr.FieldName = "SettCurrency"
        Me.gccSettCurr.Name = "gccSettCurr"
        Me.gccSettCurr.OptionsColumn.AllowEdit = False
        Me.gccSettCurr.Visible = True
        Me.gccSettCurr.VisibleIndex = 19
        Me.gccSettCurr.Width = 34
        '
        'gccUnit
        '
        Me.gccUnit.Caption = "Quantity"
        Me.gccUnit.DisplayFormat.FormatString = "{0:n}"
        Me.gccUnit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccUnit.FieldName = "UnitFaceValue"
        Me.gccUnit.Name = "gccUnit"
        Me.gccUnit.OptionsColumn.AllowEdit = False
        Me.gccUnit.Visible = True
        Me.gccUnit.VisibleIndex = 20
        Me.gccUnit.Width = 34
        '
        'gccTax
        '
        Me.gccTax.Caption = "Income Tax"
        Me.gccTax.DisplayFormat.FormatString = "{0:n}"
        Me.gccTax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccTax.FieldName = "TranExpenses"
        Me.gccTax.Name = "gccTax"
        Me.gccTax.OptionsColumn.AllowEdit = False
        Me.gccTax.Visible = True
        Me.gccTax.VisibleIndex = 21
        Me.gccTax.Width = 65
        '
        'gccUT
        '
        Me.gccUT.Caption = "Unit Trust"
        Me.gccUT.FieldName = "UTFlag"
        Me.gccUT.Name = "gccUT"
        Me.gccUT.OptionsColumn.AllowEdit = False
        Me.gccUT.OptionsColumn.AllowFocus = False
        Me.gccUT.Visible = True
        Me.gccUT.VisibleIndex = 22
        '
        'gccRemarks
        '
        Me.gccRemarks.Caption = "Remark | Document"
        Me.gccRemarks.FieldName = "Remarks"
        Me.gccRemarks.MinWidth = 21
        Me.gccRemarks.Name = "gccRemarks"
        Me.gccRemarks.Visible = True
        Me.gccRemarks.VisibleIndex = 23
        Me.gccRemarks.Width = 81
        '
        'gccCapProcessDate
        '
        Me.gccCapProcessDate.Caption = "Process Date"
        Me.gccCapProcessDate.DisplayFormat.FormatString = "yyyy-MM-dd HH:mm:ss"
        Me.gccCapProcessDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gccCapProcessDate.FieldName = "CapProcDate"
        Me.gccCapProcessDate.MinWidth = 21
        Me.gccCapProcessDate.Name = "gccCapProcessDate"
        Me.gccCapProcessDate.OptionsColumn.AllowEdit = False
        Me.gccCapProcessDate.Visible = True
        Me.gccCapProcessDate.VisibleIndex = 24
        Me.gccCapProcessDate.Width = 81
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
        Me.GridViewReversal.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GcRSelectReverse, Me.GcRFund, Me.GcRStock, Me.GcRProdType, Me.GcRTrnCode, Me.GcRDescription, Me.GcRAccDate, Me.GcRRevDate, Me.GcRSettleDate, Me.GcRSettleAmt, Me.GcRBankAmt, Me.GcRFCProceed, Me.GcRFXAmt, Me.GcRSettleID, Me.GcRPaymentModeID, Me.GcREventTrxID, Me.gccRemarksRev})
        Me.GridViewReversal.GridControl = Me.gcUnsettleTran
        Me.GridViewReversal.Name = "GridViewReversal"
        Me.GridViewReversal.OptionsCustomization.AllowGroup = False
        Me.GridViewReversal.OptionsPrint.ExpandAllDetails = True
        Me.GridViewReversal.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridViewReversal.OptionsView.ColumnAutoWidth = False
        Me.GridViewReversal.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.CheckedItems
        Me.GridViewReversal.OptionsView.RowAutoHeight = True
        Me.GridViewReversal.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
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
        'gccRemarksRev
        '
        Me.gccRemarksRev.Caption = "Remark | Document"
        Me.gccRemarksRev.FieldName = "TrnRemark"
        Me.gccRemarksRev.Name = "gccRemarksRev"
        Me.gccRemarksRev.Visible = True
        Me.gccRemarksRev.VisibleIndex = 16
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.gcUnsettleTran)
        Me.PanelControl2.Controls.Add(Me.PanelControl4)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(0, 169)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1211, 383)
        Me.PanelControl2.TabIndex = 39
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.GcForexTrns)
        Me.PanelControl4.Controls.Add(Me.GcPaymentInfo)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl4.Location = New System.Drawing.Point(2, 232)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(1207, 149)
        Me.PanelControl4.TabIndex = 40
        '
        'GcForexTrns
        '
        Me.GcForexTrns.Controls.Add(Me.cmbCPCode)
        Me.GcForexTrns.Controls.Add(Me.LblCPCode)
        Me.GcForexTrns.Controls.Add(Me.CalcExchangeRate)
        Me.GcForexTrns.Controls.Add(Me.LblExchangeRate)
        Me.GcForexTrns.Controls.Add(Me.cmbCurrPair)
        Me.GcForexTrns.Controls.Add(Me.lblCurrencyPair)
        Me.GcForexTrns.Controls.Add(Me.dtpForexAccDate)
        Me.GcForexTrns.Controls.Add(Me.LblForexAccDate)
        Me.GcForexTrns.Controls.Add(Me.LblFundSelectionMessage)
        Me.GcForexTrns.Controls.Add(Me.btnForex)
        Me.GcForexTrns.Controls.Add(Me.ChkForex)
        Me.GcForexTrns.Controls.Add(Me.PanelControl3)
        Me.GcForexTrns.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GcForexTrns.Location = New System.Drawing.Point(497, 2)
        Me.GcForexTrns.Name = "GcForexTrns"
        Me.GcForexTrns.Size = New System.Drawing.Size(708, 145)
        Me.GcForexTrns.TabIndex = 40
        Me.GcForexTrns.Text = "GcForexTrns"
        '
        'cmbCPCode
        '
        Me.cmbCPCode.Location = New System.Drawing.Point(319, 72)
        Me.cmbCPCode.Name = "cmbCPCode"
        Me.cmbCPCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCPCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCPCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.cmbCPCode.Properties.DropDownRows = 8
        Me.cmbCPCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbCPCode.Properties.HotTrackItems = False
        Me.cmbCPCode.Properties.NullText = ""
        Me.cmbCPCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.cmbCPCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbCPCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCPCode.Size = New System.Drawing.Size(132, 20)
        Me.cmbCPCode.TabIndex = 30
        '
        'LblCPCode
        '
        Me.LblCPCode.Location = New System.Drawing.Point(266, 75)
        Me.LblCPCode.Name = "LblCPCode"
        Me.LblCPCode.Size = New System.Drawing.Size(51, 13)
        Me.LblCPCode.TabIndex = 1333220
        Me.LblCPCode.Text = "LblCPCode"
        '
        'CalcExchangeRate
        '
        Me.CalcExchangeRate.EnterMoveNextControl = True
        Me.CalcExchangeRate.Location = New System.Drawing.Point(130, 98)
        Me.CalcExchangeRate.Name = "CalcExchangeRate"
        Me.CalcExchangeRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcExchangeRate.Properties.Appearance.Options.UseBackColor = True
        Me.CalcExchangeRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcExchangeRate.Properties.DisplayFormat.FormatString = "f8"
        Me.CalcExchangeRate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcExchangeRate.Properties.MaxLength = 20
        Me.CalcExchangeRate.Properties.Precision = 8
        Me.CalcExchangeRate.Size = New System.Drawing.Size(126, 20)
        Me.CalcExchangeRate.TabIndex = 40
        '
        'LblExchangeRate
        '
        Me.LblExchangeRate.Location = New System.Drawing.Point(18, 101)
        Me.LblExchangeRate.Name = "LblExchangeRate"
        Me.LblExchangeRate.Size = New System.Drawing.Size(83, 13)
        Me.LblExchangeRate.TabIndex = 41
        Me.LblExchangeRate.Text = "LblExchangeRate"
        '
        'cmbCurrPair
        '
        Me.cmbCurrPair.Location = New System.Drawing.Point(131, 51)
        Me.cmbCurrPair.Name = "cmbCurrPair"
        Me.cmbCurrPair.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCurrPair.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCurrPair.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.cmbCurrPair.Properties.DropDownRows = 8
        Me.cmbCurrPair.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbCurrPair.Properties.HotTrackItems = False
        Me.cmbCurrPair.Properties.NullText = ""
        Me.cmbCurrPair.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.cmbCurrPair.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbCurrPair.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCurrPair.Size = New System.Drawing.Size(184, 20)
        Me.cmbCurrPair.TabIndex = 1333218
        '
        'lblCurrencyPair
        '
        Me.lblCurrencyPair.Location = New System.Drawing.Point(18, 54)
        Me.lblCurrencyPair.Name = "lblCurrencyPair"
        Me.lblCurrencyPair.Size = New System.Drawing.Size(72, 13)
        Me.lblCurrencyPair.TabIndex = 1333219
        Me.lblCurrencyPair.Text = "lblCurrencyPair"
        '
        'dtpForexAccDate
        '
        Me.dtpForexAccDate.EditValue = Nothing
        Me.dtpForexAccDate.Enabled = False
        Me.dtpForexAccDate.Location = New System.Drawing.Point(131, 74)
        Me.dtpForexAccDate.Name = "dtpForexAccDate"
        Me.dtpForexAccDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpForexAccDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpForexAccDate.Size = New System.Drawing.Size(125, 20)
        Me.dtpForexAccDate.TabIndex = 38
        Me.dtpForexAccDate.ToolTip = "Please enter the Settlement Date"
        '
        'LblForexAccDate
        '
        Me.LblForexAccDate.Location = New System.Drawing.Point(18, 77)
        Me.LblForexAccDate.Name = "LblForexAccDate"
        Me.LblForexAccDate.Size = New System.Drawing.Size(81, 13)
        Me.LblForexAccDate.TabIndex = 37
        Me.LblForexAccDate.Text = "LblForexAccDate"
        '
        'LblFundSelectionMessage
        '
        Me.LblFundSelectionMessage.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LblFundSelectionMessage.Appearance.Options.UseForeColor = True
        Me.LblFundSelectionMessage.Location = New System.Drawing.Point(135, 31)
        Me.LblFundSelectionMessage.Name = "LblFundSelectionMessage"
        Me.LblFundSelectionMessage.Size = New System.Drawing.Size(0, 13)
        Me.LblFundSelectionMessage.TabIndex = 36
        '
        'btnForex
        '
        Me.btnForex.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnForex.Location = New System.Drawing.Point(130, 121)
        Me.btnForex.Name = "btnForex"
        Me.btnForex.Size = New System.Drawing.Size(167, 23)
        Me.btnForex.TabIndex = 33
        Me.btnForex.Text = "btnForex"
        '
        'ChkForex
        '
        Me.ChkForex.Location = New System.Drawing.Point(21, 28)
        Me.ChkForex.Name = "ChkForex"
        Me.ChkForex.Properties.Caption = "ChkForex"
        Me.ChkForex.Size = New System.Drawing.Size(75, 18)
        Me.ChkForex.TabIndex = 32
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.chkFutureSettlement)
        Me.PanelControl3.Controls.Add(Me.btnSaveSett)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl3.Location = New System.Drawing.Point(559, 23)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(147, 120)
        Me.PanelControl3.TabIndex = 27
        '
        'chkFutureSettlement
        '
        Me.chkFutureSettlement.Location = New System.Drawing.Point(12, 40)
        Me.chkFutureSettlement.Name = "chkFutureSettlement"
        Me.chkFutureSettlement.Properties.Caption = "chkFutureSettlement"
        Me.chkFutureSettlement.Size = New System.Drawing.Size(132, 18)
        Me.chkFutureSettlement.TabIndex = 30
        Me.chkFutureSettlement.ToolTip = "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'btnSaveSett
        '
        Me.btnSaveSett.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSaveSett.ImageOptions.Image = CType(resources.GetObject("btnSaveSett.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSaveSett.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSaveSett.Location = New System.Drawing.Point(12, 64)
        Me.btnSaveSett.Name = "btnSaveSett"
        Me.btnSaveSett.Size = New System.Drawing.Size(103, 56)
        ToolTipTitleItem3.Text = "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        Me.btnSaveSett.SuperTip = SuperToolTip3
        Me.btnSaveSett.TabIndex = 14
        Me.btnSaveSett.Text = "btnSaveSett"
        Me.btnSaveSett.ToolTip = "Click here to settle the selected records"
        '
        'GcPaymentInfo
        '
        Me.GcPaymentInfo.Controls.Add(Me.LabelSettleRisk)
        Me.GcPaymentInfo.Controls.Add(Me.lstRemarks)
        Me.GcPaymentInfo.Controls.Add(Me.cmbPayMode)
        Me.GcPaymentInfo.Controls.Add(Me.LblRemarks)
        Me.GcPaymentInfo.Controls.Add(Me.LblPayRef)
        Me.GcPaymentInfo.Controls.Add(Me.txtPayRef)
        Me.GcPaymentInfo.Controls.Add(Me.chkBackdated)
        Me.GcPaymentInfo.Controls.Add(Me.LblPaymentMode)
        Me.GcPaymentInfo.Controls.Add(Me.dtpAccDate)
        Me.GcPaymentInfo.Controls.Add(Me.LblAccDate)
        Me.GcPaymentInfo.Dock = System.Windows.Forms.DockStyle.Left
        Me.GcPaymentInfo.Location = New System.Drawing.Point(2, 2)
        Me.GcPaymentInfo.Name = "GcPaymentInfo"
        Me.GcPaymentInfo.Size = New System.Drawing.Size(495, 145)
        Me.GcPaymentInfo.TabIndex = 41
        Me.GcPaymentInfo.Text = "GcPaymentInfo"
        '
        'LabelSettleRisk
        '
        Me.LabelSettleRisk.Location = New System.Drawing.Point(128, 120)
        Me.LabelSettleRisk.Name = "LabelSettleRisk"
        Me.LabelSettleRisk.Size = New System.Drawing.Size(72, 13)
        Me.LabelSettleRisk.TabIndex = 29
        Me.LabelSettleRisk.Text = "LabelSettleRisk"
        '
        'lstRemarks
        '
        Me.lstRemarks.Location = New System.Drawing.Point(128, 94)
        Me.lstRemarks.Name = "lstRemarks"
        Me.lstRemarks.Size = New System.Drawing.Size(301, 20)
        Me.lstRemarks.TabIndex = 28
        Me.lstRemarks.Visible = False
        '
        'cmbPayMode
        '
        Me.cmbPayMode.Location = New System.Drawing.Point(128, 28)
        Me.cmbPayMode.Name = "cmbPayMode"
        Me.cmbPayMode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbPayMode.Properties.DropDownRows = 8
        Me.cmbPayMode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbPayMode.Properties.HotTrackItems = False
        Me.cmbPayMode.Properties.NullText = ""
        Me.cmbPayMode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.cmbPayMode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbPayMode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbPayMode.Size = New System.Drawing.Size(125, 20)
        Me.cmbPayMode.TabIndex = 26
        '
        'LblRemarks
        '
        Me.LblRemarks.Location = New System.Drawing.Point(18, 97)
        Me.LblRemarks.Name = "LblRemarks"
        Me.LblRemarks.Size = New System.Drawing.Size(54, 13)
        Me.LblRemarks.TabIndex = 17
        Me.LblRemarks.Text = "LblRemarks"
        Me.LblRemarks.Visible = False
        '
        'LblPayRef
        '
        Me.LblPayRef.Location = New System.Drawing.Point(18, 75)
        Me.LblPayRef.Name = "LblPayRef"
        Me.LblPayRef.Size = New System.Drawing.Size(49, 13)
        Me.LblPayRef.TabIndex = 16
        Me.LblPayRef.Text = "LblPayRef"
        Me.LblPayRef.Visible = False
        '
        'txtPayRef
        '
        Me.txtPayRef.Location = New System.Drawing.Point(128, 72)
        Me.txtPayRef.Name = "txtPayRef"
        Me.txtPayRef.Properties.MaxLength = 20
        Me.txtPayRef.Size = New System.Drawing.Size(200, 20)
        Me.txtPayRef.TabIndex = 15
        Me.txtPayRef.Visible = False
        '
        'chkBackdated
        '
        Me.chkBackdated.Location = New System.Drawing.Point(259, 51)
        Me.chkBackdated.Name = "chkBackdated"
        Me.chkBackdated.Properties.Caption = "chkBackdated"
        Me.chkBackdated.Size = New System.Drawing.Size(93, 18)
        Me.chkBackdated.TabIndex = 10
        Me.chkBackdated.ToolTip = "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'LblPaymentMode
        '
        Me.LblPaymentMode.Location = New System.Drawing.Point(18, 31)
        Me.LblPaymentMode.Name = "LblPaymentMode"
        Me.LblPaymentMode.Size = New System.Drawing.Size(81, 13)
        Me.LblPaymentMode.TabIndex = 2
        Me.LblPaymentMode.Text = "LblPaymentMode"
        '
        'dtpAccDate
        '
        Me.dtpAccDate.EditValue = Nothing
        Me.dtpAccDate.Location = New System.Drawing.Point(128, 50)
        Me.dtpAccDate.Name = "dtpAccDate"
        Me.dtpAccDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpAccDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpAccDate.Size = New System.Drawing.Size(125, 20)
        Me.dtpAccDate.TabIndex = 1
        Me.dtpAccDate.ToolTip = "Please enter the Settlement Date"
        '
        'LblAccDate
        '
        Me.LblAccDate.Location = New System.Drawing.Point(18, 53)
        Me.LblAccDate.Name = "LblAccDate"
        Me.LblAccDate.Size = New System.Drawing.Size(53, 13)
        Me.LblAccDate.TabIndex = 0
        Me.LblAccDate.Text = "LblAccDate"
        '
        'UcRPSimpleSettlement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "UcRPSimpleSettlement"
        Me.Size = New System.Drawing.Size(1211, 552)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.GcFilterInformation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GcFilterInformation.ResumeLayout(False)
        Me.GcFilterInformation.PerformLayout()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBroker.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundGrp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTran.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboUnitTrust.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcSettleInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GcSettleInfo.ResumeLayout(False)
        Me.GcSettleInfo.PerformLayout()
        CType(Me.CmbAction.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbProductType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSelectAll.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSettleDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcUnsettleTran, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccCmbBankAcc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkSelectReverse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtpRevDate.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtpRevDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewReversal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.GcForexTrns, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GcForexTrns.ResumeLayout(False)
        Me.GcForexTrns.PerformLayout()
        CType(Me.cmbCPCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcExchangeRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCurrPair.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpForexAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpForexAccDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkForex.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.chkFutureSettlement.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcPaymentInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GcPaymentInfo.ResumeLayout(False)
        Me.GcPaymentInfo.PerformLayout()
        CType(Me.lstRemarks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPayMode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPayRef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBackdated.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAccDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
