Partial Class UcRPCashCapitalTrn
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRPCashCapitalTrn))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.GcCapitalTransaction = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.XtraScrollableControl2 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.txtSalesChargeRate = New DevExpress.XtraEditors.CalcEdit()
        Me.LblSalesChargeTax = New DevExpress.XtraEditors.LabelControl()
        Me.txtSalesChargeTax = New DevExpress.XtraEditors.CalcEdit()
        Me.cmbCustodianCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblCustodianCode = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.btnClear = New DevExpress.XtraEditors.SimpleButton()
        Me.ListViewSelectedFiles = New System.Windows.Forms.ListView()
        Me.btnBrowse = New DevExpress.XtraEditors.SimpleButton()
        Me.LblUpload = New DevExpress.XtraEditors.LabelControl()
        Me.btnUpload = New DevExpress.XtraEditors.SimpleButton()
        Me.lbleExchangeRate = New DevExpress.XtraEditors.LabelControl()
        Me.lblCycle = New DevExpress.XtraEditors.LabelControl()
        Me.dtpAccountingDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtpSettleDate = New DevExpress.XtraEditors.DateEdit()
        Me.rgAccountType = New DevExpress.XtraEditors.RadioGroup()
        Me.LblTradeDate = New DevExpress.XtraEditors.LabelControl()
        Me.cmbBankCode = New FendarenControls.FendarenLookUpEdit()
        Me.cmbCurrencyCode = New FendarenControls.FendarenLookUpEdit()
        Me.txtTrAmountSign = New DevExpress.XtraEditors.TextEdit()
        Me.cmbCycle = New FendarenControls.FendarenLookUpEdit()
        Me.LblBankAccountNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtTrAmount = New DevExpress.XtraEditors.TextEdit()
        Me.lblRemark = New DevExpress.XtraEditors.LabelControl()
        Me.txtBankAccountNo = New DevExpress.XtraEditors.TextEdit()
        Me.LblSalesCharge = New DevExpress.XtraEditors.LabelControl()
        Me.LblBankCode = New DevExpress.XtraEditors.LabelControl()
        Me.rgType = New DevExpress.XtraEditors.RadioGroup()
        Me.LblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.LblCurrencyCode = New DevExpress.XtraEditors.LabelControl()
        Me.txtRemark = New DevExpress.XtraEditors.TextEdit()
        Me.dtpTradeDate = New DevExpress.XtraEditors.DateEdit()
        Me.btnToGrid = New DevExpress.XtraEditors.SimpleButton()
        Me.LblTransactionAmount = New DevExpress.XtraEditors.LabelControl()
        Me.LblSettleDate = New DevExpress.XtraEditors.LabelControl()
        Me.LblAccountingDate = New DevExpress.XtraEditors.LabelControl()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.txtSalesCharge = New DevExpress.XtraEditors.CalcEdit()
        Me.txtExchangeRate = New DevExpress.XtraEditors.CalcEdit()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.btnBatchUpload = New DevExpress.XtraEditors.SimpleButton()
        Me.btnGenFile = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.BtnClearAll = New DevExpress.XtraEditors.SimpleButton()
        Me.btnRemove = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.gcCapital = New DevExpress.XtraGrid.GridControl()
        Me.gvCapital = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvUpload = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvqFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvFundName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvqStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvAccDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvSettleDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvBankCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvqBankAccNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvSCGrossProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcExchangeRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvFCGrossProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvSalesCharge = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvSalesChargeTax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvRemark = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvAccType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvCustodianCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        CType(Me.GcCapitalTransaction, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GcCapitalTransaction.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        Me.XtraScrollableControl2.SuspendLayout()
        CType(Me.txtSalesChargeRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSalesChargeTax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCustodianCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAccountingDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAccountingDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSettleDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgAccountType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBankCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCurrencyCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTrAmountSign.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCycle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTrAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBankAccountNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRemark.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTradeDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSalesCharge.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtExchangeRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.gcCapital, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvCapital, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GcCapitalTransaction
        '
        Me.GcCapitalTransaction.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GcCapitalTransaction.Appearance.BackColor2 = System.Drawing.Color.Transparent
        Me.GcCapitalTransaction.Appearance.Options.UseBackColor = True
        Me.GcCapitalTransaction.AppearanceCaption.Font = New System.Drawing.Font("Sylfaen", 15.0!)
        Me.GcCapitalTransaction.AppearanceCaption.ForeColor = System.Drawing.Color.DimGray
        Me.GcCapitalTransaction.AppearanceCaption.Options.UseFont = True
        Me.GcCapitalTransaction.AppearanceCaption.Options.UseForeColor = True
        Me.GcCapitalTransaction.Controls.Add(Me.XtraScrollableControl1)
        Me.GcCapitalTransaction.Controls.Add(Me.PanelControl3)
        Me.GcCapitalTransaction.Dock = System.Windows.Forms.DockStyle.Left
        Me.GcCapitalTransaction.Location = New System.Drawing.Point(0, 0)
        Me.GcCapitalTransaction.Margin = New System.Windows.Forms.Padding(4)
        Me.GcCapitalTransaction.Name = "GcCapitalTransaction"
        Me.GcCapitalTransaction.Size = New System.Drawing.Size(496, 820)
        Me.GcCapitalTransaction.TabIndex = 42
        Me.GcCapitalTransaction.Text = "GcCapitalTransaction"
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Controls.Add(Me.XtraScrollableControl2)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(2, 34)
        Me.XtraScrollableControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(492, 670)
        Me.XtraScrollableControl1.TabIndex = 63
        '
        'XtraScrollableControl2
        '
        Me.XtraScrollableControl2.Controls.Add(Me.txtSalesChargeRate)
        Me.XtraScrollableControl2.Controls.Add(Me.LblSalesChargeTax)
        Me.XtraScrollableControl2.Controls.Add(Me.txtSalesChargeTax)
        Me.XtraScrollableControl2.Controls.Add(Me.cmbCustodianCode)
        Me.XtraScrollableControl2.Controls.Add(Me.lblCustodianCode)
        Me.XtraScrollableControl2.Controls.Add(Me.PanelControl4)
        Me.XtraScrollableControl2.Controls.Add(Me.btnClear)
        Me.XtraScrollableControl2.Controls.Add(Me.ListViewSelectedFiles)
        Me.XtraScrollableControl2.Controls.Add(Me.btnBrowse)
        Me.XtraScrollableControl2.Controls.Add(Me.LblUpload)
        Me.XtraScrollableControl2.Controls.Add(Me.btnUpload)
        Me.XtraScrollableControl2.Controls.Add(Me.lbleExchangeRate)
        Me.XtraScrollableControl2.Controls.Add(Me.lblCycle)
        Me.XtraScrollableControl2.Controls.Add(Me.dtpAccountingDate)
        Me.XtraScrollableControl2.Controls.Add(Me.dtpSettleDate)
        Me.XtraScrollableControl2.Controls.Add(Me.rgAccountType)
        Me.XtraScrollableControl2.Controls.Add(Me.LblTradeDate)
        Me.XtraScrollableControl2.Controls.Add(Me.cmbBankCode)
        Me.XtraScrollableControl2.Controls.Add(Me.cmbCurrencyCode)
        Me.XtraScrollableControl2.Controls.Add(Me.txtTrAmountSign)
        Me.XtraScrollableControl2.Controls.Add(Me.cmbCycle)
        Me.XtraScrollableControl2.Controls.Add(Me.LblBankAccountNo)
        Me.XtraScrollableControl2.Controls.Add(Me.txtTrAmount)
        Me.XtraScrollableControl2.Controls.Add(Me.lblRemark)
        Me.XtraScrollableControl2.Controls.Add(Me.txtBankAccountNo)
        Me.XtraScrollableControl2.Controls.Add(Me.LblSalesCharge)
        Me.XtraScrollableControl2.Controls.Add(Me.LblBankCode)
        Me.XtraScrollableControl2.Controls.Add(Me.rgType)
        Me.XtraScrollableControl2.Controls.Add(Me.LblFundCode)
        Me.XtraScrollableControl2.Controls.Add(Me.LblCurrencyCode)
        Me.XtraScrollableControl2.Controls.Add(Me.txtRemark)
        Me.XtraScrollableControl2.Controls.Add(Me.dtpTradeDate)
        Me.XtraScrollableControl2.Controls.Add(Me.btnToGrid)
        Me.XtraScrollableControl2.Controls.Add(Me.LblTransactionAmount)
        Me.XtraScrollableControl2.Controls.Add(Me.LblSettleDate)
        Me.XtraScrollableControl2.Controls.Add(Me.LblAccountingDate)
        Me.XtraScrollableControl2.Controls.Add(Me.cmbFundCode)
        Me.XtraScrollableControl2.Controls.Add(Me.txtSalesCharge)
        Me.XtraScrollableControl2.Controls.Add(Me.txtExchangeRate)
        Me.XtraScrollableControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl2.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl2.Margin = New System.Windows.Forms.Padding(4)
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        Me.XtraScrollableControl2.Size = New System.Drawing.Size(492, 670)
        Me.XtraScrollableControl2.TabIndex = 63
        '
        'txtSalesChargeRate
        '
        Me.txtSalesChargeRate.Location = New System.Drawing.Point(353, 623)
        Me.txtSalesChargeRate.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSalesChargeRate.Name = "txtSalesChargeRate"
        Me.txtSalesChargeRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtSalesChargeRate.Properties.Appearance.Options.UseBackColor = True
        Me.txtSalesChargeRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.txtSalesChargeRate.Properties.DisplayFormat.FormatString = "p4"
        Me.txtSalesChargeRate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtSalesChargeRate.Properties.EditFormat.FormatString = "p4"
        Me.txtSalesChargeRate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtSalesChargeRate.Properties.MaskSettings.Set("mask", "p4")
        Me.txtSalesChargeRate.Properties.UseMaskAsDisplayFormat = True
        Me.txtSalesChargeRate.Size = New System.Drawing.Size(83, 22)
        Me.txtSalesChargeRate.TabIndex = 18
        '
        'LblSalesChargeTax
        '
        Me.LblSalesChargeTax.Location = New System.Drawing.Point(24, 653)
        Me.LblSalesChargeTax.Margin = New System.Windows.Forms.Padding(4)
        Me.LblSalesChargeTax.Name = "LblSalesChargeTax"
        Me.LblSalesChargeTax.Size = New System.Drawing.Size(106, 16)
        Me.LblSalesChargeTax.TabIndex = 74
        Me.LblSalesChargeTax.Text = "Sales Charge Tax:"
        '
        'txtSalesChargeTax
        '
        Me.txtSalesChargeTax.Location = New System.Drawing.Point(178, 650)
        Me.txtSalesChargeTax.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSalesChargeTax.Name = "txtSalesChargeTax"
        Me.txtSalesChargeTax.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtSalesChargeTax.Properties.Appearance.Options.UseBackColor = True
        Me.txtSalesChargeTax.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.txtSalesChargeTax.Properties.DisplayFormat.FormatString = "n2"
        Me.txtSalesChargeTax.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtSalesChargeTax.Properties.EditFormat.FormatString = "n2"
        Me.txtSalesChargeTax.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtSalesChargeTax.Size = New System.Drawing.Size(167, 22)
        Me.txtSalesChargeTax.TabIndex = 73
        '
        'cmbCustodianCode
        '
        Me.cmbCustodianCode.Location = New System.Drawing.Point(178, 708)
        Me.cmbCustodianCode.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbCustodianCode.Name = "cmbCustodianCode"
        Me.cmbCustodianCode.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmbCustodianCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCustodianCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbCustodianCode.Properties.DropDownRows = 8
        Me.cmbCustodianCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbCustodianCode.Properties.HotTrackItems = False
        Me.cmbCustodianCode.Properties.NullText = ""
        Me.cmbCustodianCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCustodianCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbCustodianCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCustodianCode.Size = New System.Drawing.Size(285, 22)
        Me.cmbCustodianCode.TabIndex = 71
        '
        'lblCustodianCode
        '
        Me.lblCustodianCode.Location = New System.Drawing.Point(24, 711)
        Me.lblCustodianCode.Margin = New System.Windows.Forms.Padding(4)
        Me.lblCustodianCode.Name = "lblCustodianCode"
        Me.lblCustodianCode.Size = New System.Drawing.Size(98, 16)
        Me.lblCustodianCode.TabIndex = 72
        Me.lblCustodianCode.Text = "lblCustodianCode"
        '
        'PanelControl4
        '
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Location = New System.Drawing.Point(-2, 854)
        Me.PanelControl4.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(470, 38)
        Me.PanelControl4.TabIndex = 70
        '
        'btnClear
        '
        Me.btnClear.ImageOptions.Image = CType(resources.GetObject("btnClear.ImageOptions.Image"), System.Drawing.Image)
        Me.btnClear.Location = New System.Drawing.Point(24, 498)
        Me.btnClear.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(98, 31)
        Me.btnClear.TabIndex = 13
        Me.btnClear.Text = "Clear all"
        '
        'ListViewSelectedFiles
        '
        Me.ListViewSelectedFiles.HideSelection = False
        Me.ListViewSelectedFiles.Location = New System.Drawing.Point(24, 420)
        Me.ListViewSelectedFiles.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.ListViewSelectedFiles.Name = "ListViewSelectedFiles"
        Me.ListViewSelectedFiles.Size = New System.Drawing.Size(439, 72)
        Me.ListViewSelectedFiles.TabIndex = 12
        Me.ListViewSelectedFiles.UseCompatibleStateImageBehavior = False
        Me.ListViewSelectedFiles.View = System.Windows.Forms.View.List
        '
        'btnBrowse
        '
        Me.btnBrowse.ImageOptions.Image = CType(resources.GetObject("btnBrowse.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBrowse.Location = New System.Drawing.Point(176, 375)
        Me.btnBrowse.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(287, 31)
        Me.btnBrowse.TabIndex = 11
        Me.btnBrowse.Text = "Browse"
        '
        'LblUpload
        '
        Me.LblUpload.Location = New System.Drawing.Point(24, 384)
        Me.LblUpload.Margin = New System.Windows.Forms.Padding(4)
        Me.LblUpload.Name = "LblUpload"
        Me.LblUpload.Size = New System.Drawing.Size(55, 16)
        Me.LblUpload.TabIndex = 66
        Me.LblUpload.Text = "LblUpload"
        '
        'btnUpload
        '
        Me.btnUpload.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnUpload.ImageOptions.Image = My.Resources.Resources.IconUpload16
        Me.btnUpload.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnUpload.Location = New System.Drawing.Point(352, 498)
        Me.btnUpload.Margin = New System.Windows.Forms.Padding(4)
        Me.btnUpload.Name = "btnUpload"
        Me.btnUpload.Size = New System.Drawing.Size(108, 31)
        Me.btnUpload.TabIndex = 14
        Me.btnUpload.Text = "Upload"
        Me.btnUpload.ToolTipTitle = "Upload Payment Proof"
        '
        'lbleExchangeRate
        '
        Me.lbleExchangeRate.Location = New System.Drawing.Point(24, 679)
        Me.lbleExchangeRate.Margin = New System.Windows.Forms.Padding(4)
        Me.lbleExchangeRate.Name = "lbleExchangeRate"
        Me.lbleExchangeRate.Size = New System.Drawing.Size(93, 16)
        Me.lbleExchangeRate.TabIndex = 64
        Me.lbleExchangeRate.Text = "Exchange Rate :"
        '
        'lblCycle
        '
        Me.lblCycle.Location = New System.Drawing.Point(24, 30)
        Me.lblCycle.Margin = New System.Windows.Forms.Padding(4)
        Me.lblCycle.Name = "lblCycle"
        Me.lblCycle.Size = New System.Drawing.Size(43, 16)
        Me.lblCycle.TabIndex = 15
        Me.lblCycle.Text = "lblCycle"
        '
        'dtpAccountingDate
        '
        Me.dtpAccountingDate.EditValue = Nothing
        Me.dtpAccountingDate.Location = New System.Drawing.Point(178, 87)
        Me.dtpAccountingDate.Margin = New System.Windows.Forms.Padding(4)
        Me.dtpAccountingDate.Name = "dtpAccountingDate"
        Me.dtpAccountingDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpAccountingDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpAccountingDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.dtpAccountingDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpAccountingDate.Size = New System.Drawing.Size(148, 22)
        Me.dtpAccountingDate.TabIndex = 2
        '
        'dtpSettleDate
        '
        Me.dtpSettleDate.EditValue = Nothing
        Me.dtpSettleDate.Location = New System.Drawing.Point(178, 118)
        Me.dtpSettleDate.Margin = New System.Windows.Forms.Padding(4)
        Me.dtpSettleDate.Name = "dtpSettleDate"
        Me.dtpSettleDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpSettleDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpSettleDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.dtpSettleDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpSettleDate.Size = New System.Drawing.Size(148, 22)
        Me.dtpSettleDate.TabIndex = 3
        '
        'rgAccountType
        '
        Me.rgAccountType.EditValue = True
        Me.rgAccountType.Location = New System.Drawing.Point(40, 576)
        Me.rgAccountType.Margin = New System.Windows.Forms.Padding(4)
        Me.rgAccountType.Name = "rgAccountType"
        Me.rgAccountType.Properties.AccessibleName = ""
        Me.rgAccountType.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.rgAccountType.Properties.Appearance.Options.UseBackColor = True
        Me.rgAccountType.Properties.Columns = 2
        Me.rgAccountType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "Capital"), New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "Income")})
        Me.rgAccountType.Size = New System.Drawing.Size(396, 37)
        Me.rgAccountType.TabIndex = 16
        Me.rgAccountType.ToolTipTitle = "Type"
        '
        'LblTradeDate
        '
        Me.LblTradeDate.Location = New System.Drawing.Point(24, 60)
        Me.LblTradeDate.Margin = New System.Windows.Forms.Padding(4)
        Me.LblTradeDate.Name = "LblTradeDate"
        Me.LblTradeDate.Size = New System.Drawing.Size(76, 16)
        Me.LblTradeDate.TabIndex = 2
        Me.LblTradeDate.Text = "LblTradeDate"
        '
        'cmbBankCode
        '
        Me.cmbBankCode.Location = New System.Drawing.Point(178, 272)
        Me.cmbBankCode.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbBankCode.Name = "cmbBankCode"
        Me.cmbBankCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbBankCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbBankCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbBankCode.Properties.DropDownRows = 8
        Me.cmbBankCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbBankCode.Properties.HotTrackItems = False
        Me.cmbBankCode.Properties.NullText = ""
        Me.cmbBankCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbBankCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbBankCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbBankCode.Size = New System.Drawing.Size(285, 22)
        Me.cmbBankCode.TabIndex = 7
        '
        'cmbCurrencyCode
        '
        Me.cmbCurrencyCode.Location = New System.Drawing.Point(178, 244)
        Me.cmbCurrencyCode.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbCurrencyCode.Name = "cmbCurrencyCode"
        Me.cmbCurrencyCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCurrencyCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCurrencyCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbCurrencyCode.Properties.DropDownRows = 8
        Me.cmbCurrencyCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbCurrencyCode.Properties.HotTrackItems = False
        Me.cmbCurrencyCode.Properties.NullText = ""
        Me.cmbCurrencyCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCurrencyCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbCurrencyCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCurrencyCode.Size = New System.Drawing.Size(285, 22)
        ToolTipTitleItem1.Text = "Currency Code"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Please select Currency Code."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.cmbCurrencyCode.SuperTip = SuperToolTip1
        Me.cmbCurrencyCode.TabIndex = 6
        '
        'txtTrAmountSign
        '
        Me.txtTrAmountSign.Location = New System.Drawing.Point(176, 335)
        Me.txtTrAmountSign.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTrAmountSign.Name = "txtTrAmountSign"
        Me.txtTrAmountSign.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtTrAmountSign.Properties.Appearance.Options.UseBackColor = True
        Me.txtTrAmountSign.Properties.ReadOnly = True
        Me.txtTrAmountSign.Size = New System.Drawing.Size(26, 22)
        Me.txtTrAmountSign.TabIndex = 9
        '
        'cmbCycle
        '
        Me.cmbCycle.Location = New System.Drawing.Point(177, 26)
        Me.cmbCycle.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbCycle.Name = "cmbCycle"
        Me.cmbCycle.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCycle.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCycle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbCycle.Properties.DropDownRows = 8
        Me.cmbCycle.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbCycle.Properties.HotTrackItems = False
        Me.cmbCycle.Properties.NullText = ""
        Me.cmbCycle.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCycle.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbCycle.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCycle.Size = New System.Drawing.Size(149, 22)
        ToolTipTitleItem2.Text = "Stock Cycle" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Please select cycle."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.cmbCycle.SuperTip = SuperToolTip2
        Me.cmbCycle.TabIndex = 0
        '
        'LblBankAccountNo
        '
        Me.LblBankAccountNo.Location = New System.Drawing.Point(24, 306)
        Me.LblBankAccountNo.Margin = New System.Windows.Forms.Padding(4)
        Me.LblBankAccountNo.Name = "LblBankAccountNo"
        Me.LblBankAccountNo.Size = New System.Drawing.Size(103, 16)
        Me.LblBankAccountNo.TabIndex = 40
        Me.LblBankAccountNo.Text = "LblBankAccountNo"
        '
        'txtTrAmount
        '
        Me.txtTrAmount.Location = New System.Drawing.Point(210, 335)
        Me.txtTrAmount.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTrAmount.Name = "txtTrAmount"
        Me.txtTrAmount.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtTrAmount.Properties.Appearance.Options.UseBackColor = True
        Me.txtTrAmount.Size = New System.Drawing.Size(167, 22)
        Me.txtTrAmount.TabIndex = 10
        '
        'lblRemark
        '
        Me.lblRemark.Location = New System.Drawing.Point(24, 542)
        Me.lblRemark.Margin = New System.Windows.Forms.Padding(4)
        Me.lblRemark.Name = "lblRemark"
        Me.lblRemark.Size = New System.Drawing.Size(58, 16)
        Me.lblRemark.TabIndex = 60
        Me.lblRemark.Text = "lblRemark"
        '
        'txtBankAccountNo
        '
        Me.txtBankAccountNo.Location = New System.Drawing.Point(178, 303)
        Me.txtBankAccountNo.Margin = New System.Windows.Forms.Padding(4)
        Me.txtBankAccountNo.Name = "txtBankAccountNo"
        Me.txtBankAccountNo.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtBankAccountNo.Properties.Appearance.Options.UseBackColor = True
        Me.txtBankAccountNo.Properties.ReadOnly = True
        Me.txtBankAccountNo.Size = New System.Drawing.Size(198, 22)
        Me.txtBankAccountNo.TabIndex = 8
        '
        'LblSalesCharge
        '
        Me.LblSalesCharge.Location = New System.Drawing.Point(24, 626)
        Me.LblSalesCharge.Margin = New System.Windows.Forms.Padding(4)
        Me.LblSalesCharge.Name = "LblSalesCharge"
        Me.LblSalesCharge.Size = New System.Drawing.Size(85, 16)
        Me.LblSalesCharge.TabIndex = 62
        Me.LblSalesCharge.Text = "Sales Charge :"
        '
        'LblBankCode
        '
        Me.LblBankCode.Location = New System.Drawing.Point(24, 276)
        Me.LblBankCode.Margin = New System.Windows.Forms.Padding(4)
        Me.LblBankCode.Name = "LblBankCode"
        Me.LblBankCode.Size = New System.Drawing.Size(72, 16)
        Me.LblBankCode.TabIndex = 38
        Me.LblBankCode.Text = "LblBankCode"
        '
        'rgType
        '
        Me.rgType.EditValue = True
        Me.rgType.Location = New System.Drawing.Point(40, 156)
        Me.rgType.Margin = New System.Windows.Forms.Padding(4)
        Me.rgType.Name = "rgType"
        Me.rgType.Properties.AccessibleName = ""
        Me.rgType.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.rgType.Properties.Appearance.Options.UseBackColor = True
        Me.rgType.Properties.Columns = 2
        Me.rgType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "Injection"), New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "Withdrawal")})
        Me.rgType.Size = New System.Drawing.Size(396, 38)
        Me.rgType.TabIndex = 4
        Me.rgType.ToolTipTitle = "Type"
        '
        'LblFundCode
        '
        Me.LblFundCode.Location = New System.Drawing.Point(24, 215)
        Me.LblFundCode.Margin = New System.Windows.Forms.Padding(4)
        Me.LblFundCode.Name = "LblFundCode"
        Me.LblFundCode.Size = New System.Drawing.Size(73, 16)
        Me.LblFundCode.TabIndex = 35
        Me.LblFundCode.Text = "LblFundCode"
        '
        'LblCurrencyCode
        '
        Me.LblCurrencyCode.Location = New System.Drawing.Point(24, 247)
        Me.LblCurrencyCode.Margin = New System.Windows.Forms.Padding(4)
        Me.LblCurrencyCode.Name = "LblCurrencyCode"
        Me.LblCurrencyCode.Size = New System.Drawing.Size(96, 16)
        Me.LblCurrencyCode.TabIndex = 58
        Me.LblCurrencyCode.Text = "LblCurrencyCode"
        '
        'txtRemark
        '
        Me.txtRemark.Location = New System.Drawing.Point(176, 538)
        Me.txtRemark.Margin = New System.Windows.Forms.Padding(4)
        Me.txtRemark.Name = "txtRemark"
        Me.txtRemark.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtRemark.Properties.Appearance.Options.UseBackColor = True
        Me.txtRemark.Size = New System.Drawing.Size(287, 22)
        Me.txtRemark.TabIndex = 15
        '
        'dtpTradeDate
        '
        Me.dtpTradeDate.EditValue = Nothing
        Me.dtpTradeDate.Location = New System.Drawing.Point(178, 57)
        Me.dtpTradeDate.Margin = New System.Windows.Forms.Padding(4)
        Me.dtpTradeDate.Name = "dtpTradeDate"
        Me.dtpTradeDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpTradeDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpTradeDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.dtpTradeDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpTradeDate.Size = New System.Drawing.Size(148, 22)
        Me.dtpTradeDate.TabIndex = 1
        '
        'btnToGrid
        '
        Me.btnToGrid.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnToGrid.ImageOptions.Image = CType(resources.GetObject("btnToGrid.ImageOptions.Image"), System.Drawing.Image)
        Me.btnToGrid.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnToGrid.Location = New System.Drawing.Point(176, 767)
        Me.btnToGrid.Margin = New System.Windows.Forms.Padding(4)
        Me.btnToGrid.Name = "btnToGrid"
        Me.btnToGrid.Size = New System.Drawing.Size(118, 75)
        Me.btnToGrid.TabIndex = 8
        Me.btnToGrid.Text = "btnToGrid"
        '
        'LblTransactionAmount
        '
        Me.LblTransactionAmount.Location = New System.Drawing.Point(24, 338)
        Me.LblTransactionAmount.Margin = New System.Windows.Forms.Padding(4)
        Me.LblTransactionAmount.Name = "LblTransactionAmount"
        Me.LblTransactionAmount.Size = New System.Drawing.Size(127, 16)
        Me.LblTransactionAmount.TabIndex = 42
        Me.LblTransactionAmount.Text = "LblTransactionAmount"
        '
        'LblSettleDate
        '
        Me.LblSettleDate.Location = New System.Drawing.Point(24, 122)
        Me.LblSettleDate.Margin = New System.Windows.Forms.Padding(4)
        Me.LblSettleDate.Name = "LblSettleDate"
        Me.LblSettleDate.Size = New System.Drawing.Size(75, 16)
        Me.LblSettleDate.TabIndex = 17
        Me.LblSettleDate.Text = "LblSettleDate"
        '
        'LblAccountingDate
        '
        Me.LblAccountingDate.Location = New System.Drawing.Point(24, 91)
        Me.LblAccountingDate.Margin = New System.Windows.Forms.Padding(4)
        Me.LblAccountingDate.Name = "LblAccountingDate"
        Me.LblAccountingDate.Size = New System.Drawing.Size(104, 16)
        Me.LblAccountingDate.TabIndex = 5
        Me.LblAccountingDate.Text = "LblAccountingDate"
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(178, 212)
        Me.cmbFundCode.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(285, 22)
        Me.cmbFundCode.TabIndex = 5
        '
        'txtSalesCharge
        '
        Me.txtSalesCharge.Location = New System.Drawing.Point(178, 623)
        Me.txtSalesCharge.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSalesCharge.Name = "txtSalesCharge"
        Me.txtSalesCharge.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtSalesCharge.Properties.Appearance.Options.UseBackColor = True
        Me.txtSalesCharge.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.txtSalesCharge.Properties.DisplayFormat.FormatString = "n2"
        Me.txtSalesCharge.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtSalesCharge.Properties.EditFormat.FormatString = "n2"
        Me.txtSalesCharge.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtSalesCharge.Size = New System.Drawing.Size(167, 22)
        Me.txtSalesCharge.TabIndex = 17
        '
        'txtExchangeRate
        '
        Me.txtExchangeRate.Location = New System.Drawing.Point(178, 676)
        Me.txtExchangeRate.Margin = New System.Windows.Forms.Padding(4)
        Me.txtExchangeRate.Name = "txtExchangeRate"
        Me.txtExchangeRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtExchangeRate.Properties.Appearance.Options.UseBackColor = True
        Me.txtExchangeRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.txtExchangeRate.Properties.DisplayFormat.FormatString = "n6"
        Me.txtExchangeRate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtExchangeRate.Properties.EditFormat.FormatString = "n6"
        Me.txtExchangeRate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtExchangeRate.Size = New System.Drawing.Size(167, 22)
        Me.txtExchangeRate.TabIndex = 63
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.GroupControl1)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl3.Location = New System.Drawing.Point(2, 704)
        Me.PanelControl3.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(492, 114)
        Me.PanelControl3.TabIndex = 13
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.btnBatchUpload)
        Me.GroupControl1.Controls.Add(Me.btnGenFile)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(2, 2)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(488, 110)
        Me.GroupControl1.TabIndex = 11
        Me.GroupControl1.Text = "Batch Upload"
        '
        'btnBatchUpload
        '
        Me.btnBatchUpload.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnBatchUpload.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnBatchUpload.ImageOptions.Image = CType(resources.GetObject("btnBatchUpload.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBatchUpload.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnBatchUpload.Location = New System.Drawing.Point(250, 28)
        Me.btnBatchUpload.Margin = New System.Windows.Forms.Padding(4)
        Me.btnBatchUpload.Name = "btnBatchUpload"
        Me.btnBatchUpload.Size = New System.Drawing.Size(236, 80)
        Me.btnBatchUpload.TabIndex = 9
        Me.btnBatchUpload.Text = "btnBatchUpload"
        '
        'btnGenFile
        '
        Me.btnGenFile.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnGenFile.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnGenFile.ImageOptions.Image = CType(resources.GetObject("btnGenFile.ImageOptions.Image"), System.Drawing.Image)
        Me.btnGenFile.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnGenFile.Location = New System.Drawing.Point(2, 28)
        Me.btnGenFile.Margin = New System.Windows.Forms.Padding(4)
        Me.btnGenFile.Name = "btnGenFile"
        Me.btnGenFile.Size = New System.Drawing.Size(248, 80)
        Me.btnGenFile.TabIndex = 10
        Me.btnGenFile.Text = "btnGenFile"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.BtnClearAll)
        Me.PanelControl2.Controls.Add(Me.btnRemove)
        Me.PanelControl2.Controls.Add(Me.btnSave)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(2, 721)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(755, 97)
        Me.PanelControl2.TabIndex = 12
        '
        'BtnClearAll
        '
        Me.BtnClearAll.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnClearAll.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnClearAll.ImageOptions.Image = CType(resources.GetObject("BtnClearAll.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnClearAll.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.BtnClearAll.Location = New System.Drawing.Point(280, 2)
        Me.BtnClearAll.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnClearAll.Name = "BtnClearAll"
        Me.BtnClearAll.Size = New System.Drawing.Size(152, 93)
        Me.BtnClearAll.TabIndex = 10
        Me.BtnClearAll.Text = "btnClearAll"
        '
        'btnRemove
        '
        Me.btnRemove.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnRemove.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnRemove.ImageOptions.Image = CType(resources.GetObject("btnRemove.ImageOptions.Image"), System.Drawing.Image)
        Me.btnRemove.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnRemove.Location = New System.Drawing.Point(432, 2)
        Me.btnRemove.Margin = New System.Windows.Forms.Padding(4)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(152, 93)
        Me.btnRemove.TabIndex = 9
        Me.btnRemove.Text = "btnRemove"
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnSave.Location = New System.Drawing.Point(584, 2)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(169, 93)
        Me.btnSave.TabIndex = 8
        Me.btnSave.Text = "btnSave"
        '
        'gcCapital
        '
        Me.gcCapital.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcCapital.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.gcCapital.Location = New System.Drawing.Point(2, 2)
        Me.gcCapital.MainView = Me.gvCapital
        Me.gcCapital.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.gcCapital.Name = "gcCapital"
        Me.gcCapital.Size = New System.Drawing.Size(755, 719)
        Me.gcCapital.TabIndex = 43
        Me.gcCapital.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvCapital})
        '
        'gvCapital
        '
        Me.gvCapital.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvUpload, Me.gvqFundCode, Me.gvFundName, Me.gvqStockCode, Me.gvTradeDate, Me.gvAccDate, Me.gvSettleDate, Me.gvBankCode, Me.gvqBankAccNo, Me.gvSCGrossProceed, Me.gcExchangeRate, Me.gvFCGrossProceed, Me.gvSalesCharge, Me.gvSalesChargeTax, Me.gvRemark, Me.gvAccType, Me.gvCustodianCode})
        Me.gvCapital.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.gvCapital.GridControl = Me.gcCapital
        Me.gvCapital.Name = "gvCapital"
        Me.gvCapital.OptionsBehavior.Editable = False
        Me.gvCapital.OptionsEditForm.PopupEditFormWidth = 933
        Me.gvCapital.OptionsView.ColumnAutoWidth = False
        Me.gvCapital.OptionsView.ShowFooter = True
        '
        'gvUpload
        '
        Me.gvUpload.AppearanceCell.Options.UseTextOptions = True
        Me.gvUpload.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvUpload.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gvUpload.AppearanceHeader.Options.UseFont = True
        Me.gvUpload.AppearanceHeader.Options.UseTextOptions = True
        Me.gvUpload.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvUpload.Caption = "gvUpload"
        Me.gvUpload.FieldName = "Upload"
        Me.gvUpload.MinWidth = 24
        Me.gvUpload.Name = "gvUpload"
        Me.gvUpload.Visible = True
        Me.gvUpload.VisibleIndex = 0
        Me.gvUpload.Width = 94
        '
        'gvqFundCode
        '
        Me.gvqFundCode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gvqFundCode.AppearanceHeader.Options.UseFont = True
        Me.gvqFundCode.AppearanceHeader.Options.UseTextOptions = True
        Me.gvqFundCode.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvqFundCode.Caption = "gvqFundCode"
        Me.gvqFundCode.FieldName = "qFundCode"
        Me.gvqFundCode.MinWidth = 24
        Me.gvqFundCode.Name = "gvqFundCode"
        Me.gvqFundCode.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "qFundCode", "{0}")})
        Me.gvqFundCode.Visible = True
        Me.gvqFundCode.VisibleIndex = 1
        Me.gvqFundCode.Width = 94
        '
        'gvFundName
        '
        Me.gvFundName.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gvFundName.AppearanceHeader.Options.UseFont = True
        Me.gvFundName.AppearanceHeader.Options.UseTextOptions = True
        Me.gvFundName.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvFundName.Caption = "gvFundName"
        Me.gvFundName.FieldName = "FundName"
        Me.gvFundName.MinWidth = 24
        Me.gvFundName.Name = "gvFundName"
        Me.gvFundName.Visible = True
        Me.gvFundName.VisibleIndex = 2
        Me.gvFundName.Width = 87
        '
        'gvqStockCode
        '
        Me.gvqStockCode.AppearanceCell.Options.UseTextOptions = True
        Me.gvqStockCode.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvqStockCode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gvqStockCode.AppearanceHeader.Options.UseFont = True
        Me.gvqStockCode.AppearanceHeader.Options.UseTextOptions = True
        Me.gvqStockCode.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvqStockCode.Caption = "gvqStockCode"
        Me.gvqStockCode.FieldName = "qStockCode"
        Me.gvqStockCode.MinWidth = 24
        Me.gvqStockCode.Name = "gvqStockCode"
        Me.gvqStockCode.Visible = True
        Me.gvqStockCode.VisibleIndex = 3
        Me.gvqStockCode.Width = 94
        '
        'gvTradeDate
        '
        Me.gvTradeDate.AppearanceCell.Options.UseTextOptions = True
        Me.gvTradeDate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvTradeDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gvTradeDate.AppearanceHeader.Options.UseFont = True
        Me.gvTradeDate.AppearanceHeader.Options.UseTextOptions = True
        Me.gvTradeDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvTradeDate.Caption = "gvTradeDate"
        Me.gvTradeDate.FieldName = "TradeDate"
        Me.gvTradeDate.MinWidth = 24
        Me.gvTradeDate.Name = "gvTradeDate"
        Me.gvTradeDate.Visible = True
        Me.gvTradeDate.VisibleIndex = 4
        Me.gvTradeDate.Width = 94
        '
        'gvAccDate
        '
        Me.gvAccDate.AppearanceCell.Options.UseTextOptions = True
        Me.gvAccDate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvAccDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gvAccDate.AppearanceHeader.Options.UseFont = True
        Me.gvAccDate.AppearanceHeader.Options.UseTextOptions = True
        Me.gvAccDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvAccDate.Caption = "gvAccDate"
        Me.gvAccDate.FieldName = "AccDate"
        Me.gvAccDate.MinWidth = 24
        Me.gvAccDate.Name = "gvAccDate"
        Me.gvAccDate.Visible = True
        Me.gvAccDate.VisibleIndex = 5
        Me.gvAccDate.Width = 94
        '
        'gvSettleDate
        '
        Me.gvSettleDate.AppearanceCell.Options.UseTextOptions = True
        Me.gvSettleDate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvSettleDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gvSettleDate.AppearanceHeader.Options.UseFont = True
        Me.gvSettleDate.AppearanceHeader.Options.UseTextOptions = True
        Me.gvSettleDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvSettleDate.Caption = "gvSettleDate"
        Me.gvSettleDate.FieldName = "SettleDate"
        Me.gvSettleDate.MinWidth = 24
        Me.gvSettleDate.Name = "gvSettleDate"
        Me.gvSettleDate.Visible = True
        Me.gvSettleDate.VisibleIndex = 6
        Me.gvSettleDate.Width = 94
        '
        'gvBankCode
        '
        Me.gvBankCode.AppearanceCell.Options.UseTextOptions = True
        Me.gvBankCode.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvBankCode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gvBankCode.AppearanceHeader.Options.UseFont = True
        Me.gvBankCode.AppearanceHeader.Options.UseTextOptions = True
        Me.gvBankCode.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvBankCode.Caption = "gvBankCode"
        Me.gvBankCode.FieldName = "BankCode"
        Me.gvBankCode.MinWidth = 24
        Me.gvBankCode.Name = "gvBankCode"
        Me.gvBankCode.Visible = True
        Me.gvBankCode.VisibleIndex = 7
        Me.gvBankCode.Width = 94
        '
        'gvqBankAccNo
        '
        Me.gvqBankAccNo.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gvqBankAccNo.AppearanceHeader.Options.UseFont = True
        Me.gvqBankAccNo.AppearanceHeader.Options.UseTextOptions = True
        Me.gvqBankAccNo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvqBankAccNo.Caption = "gvqBankAccNo"
        Me.gvqBankAccNo.FieldName = "qBankAccNo"
        Me.gvqBankAccNo.MinWidth = 24
        Me.gvqBankAccNo.Name = "gvqBankAccNo"
        Me.gvqBankAccNo.Visible = True
        Me.gvqBankAccNo.VisibleIndex = 8
        Me.gvqBankAccNo.Width = 94
        '
        'gvSCGrossProceed
        '
        Me.gvSCGrossProceed.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gvSCGrossProceed.AppearanceHeader.Options.UseFont = True
        Me.gvSCGrossProceed.AppearanceHeader.Options.UseTextOptions = True
        Me.gvSCGrossProceed.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvSCGrossProceed.Caption = "gvSCGrossProceed"
        Me.gvSCGrossProceed.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.gvSCGrossProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.gvSCGrossProceed.FieldName = "UnitFaceValue"
        Me.gvSCGrossProceed.MinWidth = 24
        Me.gvSCGrossProceed.Name = "gvSCGrossProceed"
        Me.gvSCGrossProceed.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "UnitFaceValue", "{0:#,##0.00;(#,##0.00);-}")})
        Me.gvSCGrossProceed.Visible = True
        Me.gvSCGrossProceed.VisibleIndex = 9
        Me.gvSCGrossProceed.Width = 94
        '
        'gcExchangeRate
        '
        Me.gcExchangeRate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gcExchangeRate.AppearanceHeader.Options.UseFont = True
        Me.gcExchangeRate.AppearanceHeader.Options.UseTextOptions = True
        Me.gcExchangeRate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcExchangeRate.Caption = "gcExchangeRate"
        Me.gcExchangeRate.DisplayFormat.FormatString = "n6"
        Me.gcExchangeRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcExchangeRate.FieldName = "ExchangeRate"
        Me.gcExchangeRate.MinWidth = 23
        Me.gcExchangeRate.Name = "gcExchangeRate"
        Me.gcExchangeRate.Visible = True
        Me.gcExchangeRate.VisibleIndex = 10
        '
        'gvFCGrossProceed
        '
        Me.gvFCGrossProceed.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gvFCGrossProceed.AppearanceHeader.Options.UseFont = True
        Me.gvFCGrossProceed.AppearanceHeader.Options.UseTextOptions = True
        Me.gvFCGrossProceed.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvFCGrossProceed.Caption = "gvFCGrossProceed"
        Me.gvFCGrossProceed.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.gvFCGrossProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.gvFCGrossProceed.FieldName = "FCGrossProceed"
        Me.gvFCGrossProceed.MinWidth = 23
        Me.gvFCGrossProceed.Name = "gvFCGrossProceed"
        Me.gvFCGrossProceed.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "FCGrossProceed", "{0:#,##0.00;(#,##0.00);-}")})
        Me.gvFCGrossProceed.Visible = True
        Me.gvFCGrossProceed.VisibleIndex = 11
        Me.gvFCGrossProceed.Width = 87
        '
        'gvSalesCharge
        '
        Me.gvSalesCharge.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gvSalesCharge.AppearanceHeader.Options.UseFont = True
        Me.gvSalesCharge.AppearanceHeader.Options.UseTextOptions = True
        Me.gvSalesCharge.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvSalesCharge.Caption = "gvSalesCharge"
        Me.gvSalesCharge.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.gvSalesCharge.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.gvSalesCharge.FieldName = "SalesCharge"
        Me.gvSalesCharge.MinWidth = 23
        Me.gvSalesCharge.Name = "gvSalesCharge"
        Me.gvSalesCharge.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SalesCharge", "{0:#,##0.00;(#,##0.00);-}")})
        Me.gvSalesCharge.Visible = True
        Me.gvSalesCharge.VisibleIndex = 12
        Me.gvSalesCharge.Width = 87
        '
        'gvSalesChargeTax
        '
        Me.gvSalesChargeTax.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvSalesChargeTax.AppearanceHeader.Options.UseFont = True
        Me.gvSalesChargeTax.AppearanceHeader.Options.UseTextOptions = True
        Me.gvSalesChargeTax.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvSalesChargeTax.Caption = "gvSalesChargeTax"
        Me.gvSalesChargeTax.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.gvSalesChargeTax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.gvSalesChargeTax.FieldName = "SalesChargeTax"
        Me.gvSalesChargeTax.MinWidth = 25
        Me.gvSalesChargeTax.Name = "gvSalesChargeTax"
        Me.gvSalesChargeTax.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SalesChargeTax", "{0:#,##0.00;(#,##0.00);-}")})
        Me.gvSalesChargeTax.Visible = True
        Me.gvSalesChargeTax.VisibleIndex = 13
        Me.gvSalesChargeTax.Width = 87
        '
        'gvRemark
        '
        Me.gvRemark.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gvRemark.AppearanceHeader.Options.UseFont = True
        Me.gvRemark.AppearanceHeader.Options.UseTextOptions = True
        Me.gvRemark.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvRemark.Caption = "gvRemark"
        Me.gvRemark.FieldName = "Remark"
        Me.gvRemark.MinWidth = 24
        Me.gvRemark.Name = "gvRemark"
        Me.gvRemark.Visible = True
        Me.gvRemark.VisibleIndex = 14
        Me.gvRemark.Width = 94
        '
        'gvAccType
        '
        Me.gvAccType.AppearanceCell.Options.UseTextOptions = True
        Me.gvAccType.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvAccType.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gvAccType.AppearanceHeader.Options.UseFont = True
        Me.gvAccType.AppearanceHeader.Options.UseTextOptions = True
        Me.gvAccType.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvAccType.Caption = "gvAccType"
        Me.gvAccType.FieldName = "AccType"
        Me.gvAccType.MinWidth = 24
        Me.gvAccType.Name = "gvAccType"
        Me.gvAccType.Visible = True
        Me.gvAccType.VisibleIndex = 15
        Me.gvAccType.Width = 94
        '
        'gvCustodianCode
        '
        Me.gvCustodianCode.AppearanceCell.Options.UseTextOptions = True
        Me.gvCustodianCode.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvCustodianCode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gvCustodianCode.AppearanceHeader.Options.UseFont = True
        Me.gvCustodianCode.AppearanceHeader.Options.UseTextOptions = True
        Me.gvCustodianCode.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvCustodianCode.Caption = "gvCustodianCode"
        Me.gvCustodianCode.FieldName = "CustodianCode"
        Me.gvCustodianCode.MinWidth = 23
        Me.gvCustodianCode.Name = "gvCustodianCode"
        Me.gvCustodianCode.Visible = True
        Me.gvCustodianCode.VisibleIndex = 16
        Me.gvCustodianCode.Width = 87
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.gcCapital)
        Me.PanelControl1.Controls.Add(Me.PanelControl2)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(496, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(759, 820)
        Me.PanelControl1.TabIndex = 13
        '
        'UcRPCashCapitalTrn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.GcCapitalTransaction)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "UcRPCashCapitalTrn"
        Me.Size = New System.Drawing.Size(1255, 820)
        CType(Me.GcCapitalTransaction, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GcCapitalTransaction.ResumeLayout(False)
        Me.XtraScrollableControl1.ResumeLayout(False)
        Me.XtraScrollableControl2.ResumeLayout(False)
        Me.XtraScrollableControl2.PerformLayout()
        CType(Me.txtSalesChargeRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSalesChargeTax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCustodianCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAccountingDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAccountingDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSettleDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rgAccountType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBankCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCurrencyCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTrAmountSign.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCycle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTrAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBankAccountNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rgType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRemark.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTradeDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSalesCharge.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtExchangeRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.gcCapital, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvCapital, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
