Partial Class UcRPTransferInOut
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem27 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem27 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip15 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem28 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem28 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip16 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem29 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem29 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip17 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem30 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem30 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRPTransferInOut))
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem25 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem25 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem26 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem23 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem24 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem21 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem21 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem22 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem22 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.grpTransfer = New DevExpress.XtraEditors.GroupControl()
        Me.lblExchangeRateIn = New DevExpress.XtraEditors.LabelControl()
        Me.CalcExchangeRateIn = New DevExpress.XtraEditors.CalcEdit()
        Me.lblTranYTM = New DevExpress.XtraEditors.LabelControl()
        Me.CalcTranYTM = New DevExpress.XtraEditors.CalcEdit()
        Me.grpMM = New DevExpress.XtraEditors.GroupControl()
        Me.lblEffectiveDate = New DevExpress.XtraEditors.LabelControl()
        Me.cmbBankAccMM = New FendarenControls.FendarenLookUpEdit()
        Me.lblBankAccMM = New DevExpress.XtraEditors.LabelControl()
        Me.lblAmountMM = New DevExpress.XtraEditors.LabelControl()
        Me.CalcAmountMM = New DevExpress.XtraEditors.CalcEdit()
        Me.lblAccruedInterestMM = New DevExpress.XtraEditors.LabelControl()
        Me.dteMaturityDateMM = New DevExpress.XtraEditors.DateEdit()
        Me.CalcAccruedInterestMM = New DevExpress.XtraEditors.CalcEdit()
        Me.lblMaturityDateMM = New DevExpress.XtraEditors.LabelControl()
        Me.dtePurchaseDateMM = New DevExpress.XtraEditors.DateEdit()
        Me.lblPurchaseDateMM = New DevExpress.XtraEditors.LabelControl()
        Me.LblMoneyMarketType = New DevExpress.XtraEditors.LabelControl()
        Me.rgMMType = New DevExpress.XtraEditors.RadioGroup()
        Me.LblRemarks = New DevExpress.XtraEditors.LabelControl()
        Me.ChkTransferTo = New DevExpress.XtraEditors.CheckEdit()
        Me.LblInvType = New DevExpress.XtraEditors.LabelControl()
        Me.cmbFundTran = New FendarenControls.FendarenLookUpEdit()
        Me.cmbInvType = New FendarenControls.FendarenLookUpEdit()
        Me.grpETF = New DevExpress.XtraEditors.GroupControl()
        Me.txtTotalUnits = New DevExpress.XtraEditors.TextEdit()
        Me.txtNAVPerUnit = New DevExpress.XtraEditors.TextEdit()
        Me.txtCshComponent = New DevExpress.XtraEditors.TextEdit()
        Me.lblTotalUnits = New DevExpress.XtraEditors.LabelControl()
        Me.lblNAVPerUnit = New DevExpress.XtraEditors.LabelControl()
        Me.lblCshComponent = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.BtnBatchUpload = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.cmbMasterID = New FendarenControls.FendarenLookUpEdit()
        Me.LblMasterID = New DevExpress.XtraEditors.LabelControl()
        Me.cmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.grpBondDetails = New DevExpress.XtraEditors.GroupControl()
        Me.calcPurchYield = New DevExpress.XtraEditors.CalcEdit()
        Me.dtpNCD = New DevExpress.XtraEditors.DateEdit()
        Me.dtpLCD = New DevExpress.XtraEditors.DateEdit()
        Me.LblNCD = New DevExpress.XtraEditors.LabelControl()
        Me.LblLCD = New DevExpress.XtraEditors.LabelControl()
        Me.LblAccruedInterest = New DevExpress.XtraEditors.LabelControl()
        Me.CalcAccruedInterest = New DevExpress.XtraEditors.CalcEdit()
        Me.LblPurchaseYield = New DevExpress.XtraEditors.LabelControl()
        Me.LblPurchaseDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpPurchaseDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblExchangeRate = New DevExpress.XtraEditors.LabelControl()
        Me.CalcExchangeRate = New DevExpress.XtraEditors.CalcEdit()
        Me.LblUFV = New DevExpress.XtraEditors.LabelControl()
        Me.CalcUFV = New DevExpress.XtraEditors.CalcEdit()
        Me.LblPurchasePrice = New DevExpress.XtraEditors.LabelControl()
        Me.CalcPurchasePrice = New DevExpress.XtraEditors.CalcEdit()
        Me.LblAccDate = New DevExpress.XtraEditors.LabelControl()
        Me.LblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.LblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.LblTransferType = New DevExpress.XtraEditors.LabelControl()
        Me.rgTransferType = New DevExpress.XtraEditors.RadioGroup()
        Me.rgProductType = New DevExpress.XtraEditors.RadioGroup()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.dtpAccDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblProductType = New DevExpress.XtraEditors.LabelControl()
        Me.txtRemarks = New DevExpress.XtraEditors.MemoEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.grpStockDetails = New DevExpress.XtraEditors.GroupControl()
        Me.gcStockDetails = New DevExpress.XtraEditors.GroupControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcProductType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcTrnCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcPurchaseDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcMaturityDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcAccDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcTranYTM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcPurchasePrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcPurchaseYieldPerc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcCost = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcUnitFaceValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcAccruedInterest = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcExchangeRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcLCD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcNCD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcBankAcc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcRemarks = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.dvpNull = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.grpTransfer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpTransfer.SuspendLayout()
        CType(Me.CalcExchangeRateIn.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcTranYTM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpMM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpMM.SuspendLayout()
        CType(Me.cmbBankAccMM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcAmountMM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteMaturityDateMM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteMaturityDateMM.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcAccruedInterestMM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtePurchaseDateMM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtePurchaseDateMM.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgMMType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkTransferTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundTran.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbInvType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpETF, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpETF.SuspendLayout()
        CType(Me.txtTotalUnits.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNAVPerUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCshComponent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMasterID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBondDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBondDetails.SuspendLayout()
        CType(Me.calcPurchYield.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpNCD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpNCD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpLCD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpLCD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcAccruedInterest.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpPurchaseDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpPurchaseDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcExchangeRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcUFV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcPurchasePrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgTransferType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgProductType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAccDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRemarks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.grpStockDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpStockDetails.SuspendLayout()
        CType(Me.gcStockDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcStockDetails.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpNull, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpTransfer
        '
        Me.grpTransfer.Controls.Add(Me.lblExchangeRateIn)
        Me.grpTransfer.Controls.Add(Me.CalcExchangeRateIn)
        Me.grpTransfer.Controls.Add(Me.lblTranYTM)
        Me.grpTransfer.Controls.Add(Me.CalcTranYTM)
        Me.grpTransfer.Controls.Add(Me.grpMM)
        Me.grpTransfer.Controls.Add(Me.LblRemarks)
        Me.grpTransfer.Controls.Add(Me.ChkTransferTo)
        Me.grpTransfer.Controls.Add(Me.LblInvType)
        Me.grpTransfer.Controls.Add(Me.cmbFundTran)
        Me.grpTransfer.Controls.Add(Me.cmbInvType)
        Me.grpTransfer.Controls.Add(Me.grpETF)
        Me.grpTransfer.Controls.Add(Me.PanelControl2)
        Me.grpTransfer.Controls.Add(Me.cmbMasterID)
        Me.grpTransfer.Controls.Add(Me.LblMasterID)
        Me.grpTransfer.Controls.Add(Me.cmbStockCode)
        Me.grpTransfer.Controls.Add(Me.grpBondDetails)
        Me.grpTransfer.Controls.Add(Me.LblExchangeRate)
        Me.grpTransfer.Controls.Add(Me.CalcExchangeRate)
        Me.grpTransfer.Controls.Add(Me.LblUFV)
        Me.grpTransfer.Controls.Add(Me.CalcUFV)
        Me.grpTransfer.Controls.Add(Me.LblPurchasePrice)
        Me.grpTransfer.Controls.Add(Me.CalcPurchasePrice)
        Me.grpTransfer.Controls.Add(Me.LblAccDate)
        Me.grpTransfer.Controls.Add(Me.LblStockCode)
        Me.grpTransfer.Controls.Add(Me.LblFundCode)
        Me.grpTransfer.Controls.Add(Me.LblTransferType)
        Me.grpTransfer.Controls.Add(Me.rgTransferType)
        Me.grpTransfer.Controls.Add(Me.rgProductType)
        Me.grpTransfer.Controls.Add(Me.cmbFundCode)
        Me.grpTransfer.Controls.Add(Me.dtpAccDate)
        Me.grpTransfer.Controls.Add(Me.LblProductType)
        Me.grpTransfer.Controls.Add(Me.txtRemarks)
        Me.grpTransfer.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpTransfer.Location = New System.Drawing.Point(0, 0)
        Me.grpTransfer.Margin = New System.Windows.Forms.Padding(4)
        Me.grpTransfer.Name = "grpTransfer"
        Me.grpTransfer.Size = New System.Drawing.Size(1911, 430)
        Me.grpTransfer.TabIndex = 0
        Me.grpTransfer.Text = "grpTransfer"
        '
        'lblExchangeRateIn
        '
        Me.lblExchangeRateIn.Location = New System.Drawing.Point(634, 270)
        Me.lblExchangeRateIn.Margin = New System.Windows.Forms.Padding(4)
        Me.lblExchangeRateIn.Name = "lblExchangeRateIn"
        Me.lblExchangeRateIn.Size = New System.Drawing.Size(130, 19)
        Me.lblExchangeRateIn.TabIndex = 38
        Me.lblExchangeRateIn.Text = "lblExchangeRateIn"
        '
        'CalcExchangeRateIn
        '
        Me.CalcExchangeRateIn.Location = New System.Drawing.Point(778, 266)
        Me.CalcExchangeRateIn.Margin = New System.Windows.Forms.Padding(4)
        Me.CalcExchangeRateIn.Name = "CalcExchangeRateIn"
        Me.CalcExchangeRateIn.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcExchangeRateIn.Properties.Appearance.Options.UseBackColor = True
        Me.CalcExchangeRateIn.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcExchangeRateIn.Properties.DisplayFormat.FormatString = "{0:n12}"
        Me.CalcExchangeRateIn.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcExchangeRateIn.Properties.MaxLength = 30
        Me.CalcExchangeRateIn.Properties.Precision = 12
        Me.CalcExchangeRateIn.Size = New System.Drawing.Size(366, 26)
        Me.CalcExchangeRateIn.TabIndex = 39
        '
        'lblTranYTM
        '
        Me.lblTranYTM.Location = New System.Drawing.Point(634, 124)
        Me.lblTranYTM.Margin = New System.Windows.Forms.Padding(4)
        Me.lblTranYTM.Name = "lblTranYTM"
        Me.lblTranYTM.Size = New System.Drawing.Size(82, 19)
        Me.lblTranYTM.TabIndex = 36
        Me.lblTranYTM.Text = "lblTranYTM"
        '
        'CalcTranYTM
        '
        Me.CalcTranYTM.Location = New System.Drawing.Point(778, 114)
        Me.CalcTranYTM.Margin = New System.Windows.Forms.Padding(4)
        Me.CalcTranYTM.Name = "CalcTranYTM"
        Me.CalcTranYTM.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcTranYTM.Properties.Appearance.Options.UseBackColor = True
        Me.CalcTranYTM.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcTranYTM.Properties.DisplayFormat.FormatString = "{0:n}"
        Me.CalcTranYTM.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcTranYTM.Properties.MaxLength = 30
        Me.CalcTranYTM.Properties.Precision = 12
        Me.CalcTranYTM.Size = New System.Drawing.Size(366, 26)
        Me.CalcTranYTM.TabIndex = 37
        '
        'grpMM
        '
        Me.grpMM.Controls.Add(Me.lblEffectiveDate)
        Me.grpMM.Controls.Add(Me.cmbBankAccMM)
        Me.grpMM.Controls.Add(Me.lblBankAccMM)
        Me.grpMM.Controls.Add(Me.lblAmountMM)
        Me.grpMM.Controls.Add(Me.CalcAmountMM)
        Me.grpMM.Controls.Add(Me.lblAccruedInterestMM)
        Me.grpMM.Controls.Add(Me.dteMaturityDateMM)
        Me.grpMM.Controls.Add(Me.CalcAccruedInterestMM)
        Me.grpMM.Controls.Add(Me.lblMaturityDateMM)
        Me.grpMM.Controls.Add(Me.dtePurchaseDateMM)
        Me.grpMM.Controls.Add(Me.lblPurchaseDateMM)
        Me.grpMM.Controls.Add(Me.LblMoneyMarketType)
        Me.grpMM.Controls.Add(Me.rgMMType)
        Me.grpMM.Location = New System.Drawing.Point(1202, 37)
        Me.grpMM.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.grpMM.Name = "grpMM"
        Me.grpMM.Size = New System.Drawing.Size(562, 270)
        Me.grpMM.TabIndex = 26
        Me.grpMM.Text = "grpMM"
        '
        'lblEffectiveDate
        '
        Me.lblEffectiveDate.Location = New System.Drawing.Point(544, 149)
        Me.lblEffectiveDate.Margin = New System.Windows.Forms.Padding(4)
        Me.lblEffectiveDate.Name = "lblEffectiveDate"
        Me.lblEffectiveDate.Size = New System.Drawing.Size(0, 19)
        Me.lblEffectiveDate.TabIndex = 45
        '
        'cmbBankAccMM
        '
        Me.cmbBankAccMM.Enabled = False
        Me.cmbBankAccMM.Location = New System.Drawing.Point(200, 224)
        Me.cmbBankAccMM.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbBankAccMM.Name = "cmbBankAccMM"
        Me.cmbBankAccMM.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbBankAccMM.Properties.Appearance.Options.UseBackColor = True
        Me.cmbBankAccMM.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbBankAccMM.Properties.DropDownRows = 8
        Me.cmbBankAccMM.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbBankAccMM.Properties.HotTrackItems = False
        Me.cmbBankAccMM.Properties.NullText = ""
        Me.cmbBankAccMM.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbBankAccMM.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbBankAccMM.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbBankAccMM.Size = New System.Drawing.Size(338, 26)
        Me.cmbBankAccMM.TabIndex = 44
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "Please select bank account"
        Me.dvpNull.SetValidationRule(Me.cmbBankAccMM, ConditionValidationRule1)
        '
        'lblBankAccMM
        '
        Me.lblBankAccMM.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.lblBankAccMM.Location = New System.Drawing.Point(22, 231)
        Me.lblBankAccMM.Margin = New System.Windows.Forms.Padding(4)
        Me.lblBankAccMM.Name = "lblBankAccMM"
        Me.lblBankAccMM.Size = New System.Drawing.Size(100, 19)
        Me.lblBankAccMM.TabIndex = 43
        Me.lblBankAccMM.Text = "lblBankAccMM"
        '
        'lblAmountMM
        '
        Me.lblAmountMM.Location = New System.Drawing.Point(22, 196)
        Me.lblAmountMM.Margin = New System.Windows.Forms.Padding(4)
        Me.lblAmountMM.Name = "lblAmountMM"
        Me.lblAmountMM.Size = New System.Drawing.Size(98, 19)
        Me.lblAmountMM.TabIndex = 40
        Me.lblAmountMM.Text = "lblAmountMM"
        '
        'CalcAmountMM
        '
        Me.CalcAmountMM.Location = New System.Drawing.Point(200, 189)
        Me.CalcAmountMM.Margin = New System.Windows.Forms.Padding(4)
        Me.CalcAmountMM.Name = "CalcAmountMM"
        Me.CalcAmountMM.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcAmountMM.Properties.Appearance.Options.UseBackColor = True
        Me.CalcAmountMM.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcAmountMM.Properties.DisplayFormat.FormatString = "{0:n}"
        Me.CalcAmountMM.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcAmountMM.Properties.ReadOnly = True
        Me.CalcAmountMM.Size = New System.Drawing.Size(338, 26)
        Me.CalcAmountMM.TabIndex = 41
        '
        'lblAccruedInterestMM
        '
        Me.lblAccruedInterestMM.Location = New System.Drawing.Point(22, 161)
        Me.lblAccruedInterestMM.Margin = New System.Windows.Forms.Padding(4)
        Me.lblAccruedInterestMM.Name = "lblAccruedInterestMM"
        Me.lblAccruedInterestMM.Size = New System.Drawing.Size(152, 19)
        Me.lblAccruedInterestMM.TabIndex = 38
        Me.lblAccruedInterestMM.Text = "lblAccruedInterestMM"
        '
        'dteMaturityDateMM
        '
        Me.dteMaturityDateMM.EditValue = Nothing
        Me.dteMaturityDateMM.Location = New System.Drawing.Point(200, 117)
        Me.dteMaturityDateMM.Margin = New System.Windows.Forms.Padding(4)
        Me.dteMaturityDateMM.Name = "dteMaturityDateMM"
        Me.dteMaturityDateMM.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dteMaturityDateMM.Properties.Appearance.Options.UseBackColor = True
        Me.dteMaturityDateMM.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteMaturityDateMM.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteMaturityDateMM.Size = New System.Drawing.Size(338, 26)
        Me.dteMaturityDateMM.TabIndex = 23
        '
        'CalcAccruedInterestMM
        '
        Me.CalcAccruedInterestMM.Location = New System.Drawing.Point(200, 153)
        Me.CalcAccruedInterestMM.Margin = New System.Windows.Forms.Padding(4)
        Me.CalcAccruedInterestMM.Name = "CalcAccruedInterestMM"
        Me.CalcAccruedInterestMM.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcAccruedInterestMM.Properties.Appearance.Options.UseBackColor = True
        Me.CalcAccruedInterestMM.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcAccruedInterestMM.Properties.DisplayFormat.FormatString = "{0:n}"
        Me.CalcAccruedInterestMM.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcAccruedInterestMM.Size = New System.Drawing.Size(338, 26)
        Me.CalcAccruedInterestMM.TabIndex = 39
        '
        'lblMaturityDateMM
        '
        Me.lblMaturityDateMM.Location = New System.Drawing.Point(22, 124)
        Me.lblMaturityDateMM.Margin = New System.Windows.Forms.Padding(4)
        Me.lblMaturityDateMM.Name = "lblMaturityDateMM"
        Me.lblMaturityDateMM.Size = New System.Drawing.Size(130, 19)
        Me.lblMaturityDateMM.TabIndex = 22
        Me.lblMaturityDateMM.Text = "lblMaturityDateMM"
        '
        'dtePurchaseDateMM
        '
        Me.dtePurchaseDateMM.EditValue = Nothing
        Me.dtePurchaseDateMM.Location = New System.Drawing.Point(200, 83)
        Me.dtePurchaseDateMM.Margin = New System.Windows.Forms.Padding(4)
        Me.dtePurchaseDateMM.Name = "dtePurchaseDateMM"
        Me.dtePurchaseDateMM.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtePurchaseDateMM.Properties.Appearance.Options.UseBackColor = True
        Me.dtePurchaseDateMM.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtePurchaseDateMM.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtePurchaseDateMM.Size = New System.Drawing.Size(338, 26)
        Me.dtePurchaseDateMM.TabIndex = 21
        '
        'lblPurchaseDateMM
        '
        Me.lblPurchaseDateMM.Location = New System.Drawing.Point(22, 83)
        Me.lblPurchaseDateMM.Margin = New System.Windows.Forms.Padding(4)
        Me.lblPurchaseDateMM.Name = "lblPurchaseDateMM"
        Me.lblPurchaseDateMM.Size = New System.Drawing.Size(136, 19)
        Me.lblPurchaseDateMM.TabIndex = 20
        Me.lblPurchaseDateMM.Text = "lblPurchaseDateMM"
        '
        'LblMoneyMarketType
        '
        Me.LblMoneyMarketType.Location = New System.Drawing.Point(22, 35)
        Me.LblMoneyMarketType.Margin = New System.Windows.Forms.Padding(4)
        Me.LblMoneyMarketType.Name = "LblMoneyMarketType"
        Me.LblMoneyMarketType.Size = New System.Drawing.Size(149, 19)
        Me.LblMoneyMarketType.TabIndex = 19
        Me.LblMoneyMarketType.Text = "LblMoneyMarketType"
        '
        'rgMMType
        '
        Me.rgMMType.EditValue = False
        Me.rgMMType.Location = New System.Drawing.Point(200, 37)
        Me.rgMMType.Margin = New System.Windows.Forms.Padding(4)
        Me.rgMMType.Name = "rgMMType"
        Me.rgMMType.Properties.AccessibleName = ""
        Me.rgMMType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.rgMMType.Properties.Appearance.Options.UseBackColor = True
        Me.rgMMType.Properties.Columns = 2
        Me.rgMMType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "Repo"), New DevExpress.XtraEditors.Controls.RadioGroupItem(True, "Fixed Deposit")})
        Me.rgMMType.Size = New System.Drawing.Size(338, 39)
        ToolTipTitleItem27.Text = "Money Market Type"
        ToolTipItem27.LeftIndent = 6
        ToolTipItem27.Text = "Please select Money Market Type"
        SuperToolTip14.Items.Add(ToolTipTitleItem27)
        SuperToolTip14.Items.Add(ToolTipItem27)
        Me.rgMMType.SuperTip = SuperToolTip14
        Me.rgMMType.TabIndex = 18
        Me.rgMMType.ToolTipTitle = "Type"
        '
        'LblRemarks
        '
        Me.LblRemarks.Location = New System.Drawing.Point(634, 58)
        Me.LblRemarks.Margin = New System.Windows.Forms.Padding(4)
        Me.LblRemarks.Name = "LblRemarks"
        Me.LblRemarks.Size = New System.Drawing.Size(82, 19)
        Me.LblRemarks.TabIndex = 35
        Me.LblRemarks.Text = "LblRemarks"
        '
        'ChkTransferTo
        '
        Me.ChkTransferTo.Location = New System.Drawing.Point(634, 228)
        Me.ChkTransferTo.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.ChkTransferTo.Name = "ChkTransferTo"
        Me.ChkTransferTo.Properties.Caption = "ChkTransferTo"
        Me.ChkTransferTo.Size = New System.Drawing.Size(136, 25)
        Me.ChkTransferTo.TabIndex = 32
        '
        'LblInvType
        '
        Me.LblInvType.Location = New System.Drawing.Point(634, 86)
        Me.LblInvType.Margin = New System.Windows.Forms.Padding(4)
        Me.LblInvType.Name = "LblInvType"
        Me.LblInvType.Size = New System.Drawing.Size(79, 19)
        Me.LblInvType.TabIndex = 30
        Me.LblInvType.Text = "LblInvType"
        '
        'cmbFundTran
        '
        Me.cmbFundTran.Enabled = False
        Me.cmbFundTran.Location = New System.Drawing.Point(778, 228)
        Me.cmbFundTran.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbFundTran.Name = "cmbFundTran"
        Me.cmbFundTran.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundTran.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFundTran.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFundTran.Properties.DropDownRows = 8
        Me.cmbFundTran.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundTran.Properties.HotTrackItems = False
        Me.cmbFundTran.Properties.NullText = ""
        Me.cmbFundTran.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbFundTran.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbFundTran.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundTran.Size = New System.Drawing.Size(366, 26)
        Me.cmbFundTran.TabIndex = 31
        '
        'cmbInvType
        '
        Me.cmbInvType.Location = New System.Drawing.Point(778, 76)
        Me.cmbInvType.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbInvType.Name = "cmbInvType"
        Me.cmbInvType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbInvType.Properties.Appearance.Options.UseBackColor = True
        Me.cmbInvType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbInvType.Properties.DropDownRows = 8
        Me.cmbInvType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbInvType.Properties.HotTrackItems = False
        Me.cmbInvType.Properties.NullText = ""
        Me.cmbInvType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbInvType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbInvType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbInvType.Size = New System.Drawing.Size(366, 26)
        Me.cmbInvType.TabIndex = 33
        '
        'grpETF
        '
        Me.grpETF.Controls.Add(Me.txtTotalUnits)
        Me.grpETF.Controls.Add(Me.txtNAVPerUnit)
        Me.grpETF.Controls.Add(Me.txtCshComponent)
        Me.grpETF.Controls.Add(Me.lblTotalUnits)
        Me.grpETF.Controls.Add(Me.lblNAVPerUnit)
        Me.grpETF.Controls.Add(Me.lblCshComponent)
        Me.grpETF.Location = New System.Drawing.Point(1202, 37)
        Me.grpETF.Margin = New System.Windows.Forms.Padding(4)
        Me.grpETF.Name = "grpETF"
        Me.grpETF.Size = New System.Drawing.Size(435, 165)
        Me.grpETF.TabIndex = 26
        '
        'txtTotalUnits
        '
        Me.txtTotalUnits.Enabled = False
        Me.txtTotalUnits.Location = New System.Drawing.Point(177, 115)
        Me.txtTotalUnits.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTotalUnits.Name = "txtTotalUnits"
        Me.txtTotalUnits.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtTotalUnits.Properties.Appearance.Options.UseBackColor = True
        Me.txtTotalUnits.Properties.ReadOnly = True
        Me.txtTotalUnits.Size = New System.Drawing.Size(236, 26)
        ToolTipTitleItem28.Text = "Settlement Currency"
        ToolTipItem28.LeftIndent = 6
        ToolTipItem28.Text = "Settlement Currency"
        SuperToolTip15.Items.Add(ToolTipTitleItem28)
        SuperToolTip15.Items.Add(ToolTipItem28)
        Me.txtTotalUnits.SuperTip = SuperToolTip15
        Me.txtTotalUnits.TabIndex = 56
        Me.txtTotalUnits.TabStop = False
        '
        'txtNAVPerUnit
        '
        Me.txtNAVPerUnit.Enabled = False
        Me.txtNAVPerUnit.Location = New System.Drawing.Point(177, 77)
        Me.txtNAVPerUnit.Margin = New System.Windows.Forms.Padding(4)
        Me.txtNAVPerUnit.Name = "txtNAVPerUnit"
        Me.txtNAVPerUnit.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtNAVPerUnit.Properties.Appearance.Options.UseBackColor = True
        Me.txtNAVPerUnit.Properties.ReadOnly = True
        Me.txtNAVPerUnit.Size = New System.Drawing.Size(236, 26)
        ToolTipTitleItem29.Text = "Settlement Currency"
        ToolTipItem29.LeftIndent = 6
        ToolTipItem29.Text = "Settlement Currency"
        SuperToolTip16.Items.Add(ToolTipTitleItem29)
        SuperToolTip16.Items.Add(ToolTipItem29)
        Me.txtNAVPerUnit.SuperTip = SuperToolTip16
        Me.txtNAVPerUnit.TabIndex = 55
        Me.txtNAVPerUnit.TabStop = False
        '
        'txtCshComponent
        '
        Me.txtCshComponent.Enabled = False
        Me.txtCshComponent.Location = New System.Drawing.Point(177, 39)
        Me.txtCshComponent.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCshComponent.Name = "txtCshComponent"
        Me.txtCshComponent.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtCshComponent.Properties.Appearance.Options.UseBackColor = True
        Me.txtCshComponent.Properties.ReadOnly = True
        Me.txtCshComponent.Size = New System.Drawing.Size(236, 26)
        ToolTipTitleItem30.Text = "Settlement Currency"
        ToolTipItem30.LeftIndent = 6
        ToolTipItem30.Text = "Settlement Currency"
        SuperToolTip17.Items.Add(ToolTipTitleItem30)
        SuperToolTip17.Items.Add(ToolTipItem30)
        Me.txtCshComponent.SuperTip = SuperToolTip17
        Me.txtCshComponent.TabIndex = 54
        Me.txtCshComponent.TabStop = False
        '
        'lblTotalUnits
        '
        Me.lblTotalUnits.Location = New System.Drawing.Point(33, 126)
        Me.lblTotalUnits.Margin = New System.Windows.Forms.Padding(4)
        Me.lblTotalUnits.Name = "lblTotalUnits"
        Me.lblTotalUnits.Size = New System.Drawing.Size(89, 19)
        Me.lblTotalUnits.TabIndex = 9
        Me.lblTotalUnits.Text = "lblTotalUnits"
        '
        'lblNAVPerUnit
        '
        Me.lblNAVPerUnit.Location = New System.Drawing.Point(33, 88)
        Me.lblNAVPerUnit.Margin = New System.Windows.Forms.Padding(4)
        Me.lblNAVPerUnit.Name = "lblNAVPerUnit"
        Me.lblNAVPerUnit.Size = New System.Drawing.Size(101, 19)
        Me.lblNAVPerUnit.TabIndex = 8
        Me.lblNAVPerUnit.Text = "lblNAVPerUnit"
        '
        'lblCshComponent
        '
        Me.lblCshComponent.Location = New System.Drawing.Point(33, 50)
        Me.lblCshComponent.Margin = New System.Windows.Forms.Padding(4)
        Me.lblCshComponent.Name = "lblCshComponent"
        Me.lblCshComponent.Size = New System.Drawing.Size(125, 19)
        Me.lblCshComponent.TabIndex = 7
        Me.lblCshComponent.Text = "lblCshComponent"
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.PanelControl4)
        Me.PanelControl2.Controls.Add(Me.PanelControl3)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(2, 329)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1907, 99)
        Me.PanelControl2.TabIndex = 24
        '
        'PanelControl4
        '
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.BtnBatchUpload)
        Me.PanelControl4.Controls.Add(Me.BtnSave)
        Me.PanelControl4.Controls.Add(Me.BtnAdd)
        Me.PanelControl4.Controls.Add(Me.BtnDelete)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl4.Location = New System.Drawing.Point(1304, 0)
        Me.PanelControl4.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(603, 99)
        Me.PanelControl4.TabIndex = 25
        '
        'BtnBatchUpload
        '
        Me.BtnBatchUpload.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnBatchUpload.ImageOptions.Image = CType(resources.GetObject("BtnBatchUpload.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnBatchUpload.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.AboveText
        Me.BtnBatchUpload.Location = New System.Drawing.Point(39, 7)
        Me.BtnBatchUpload.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnBatchUpload.Name = "BtnBatchUpload"
        Me.BtnBatchUpload.Size = New System.Drawing.Size(134, 86)
        Me.BtnBatchUpload.TabIndex = 16
        Me.BtnBatchUpload.Text = "BtnBatchUpload"
        '
        'BtnSave
        '
        Me.BtnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnSave.ImageOptions.Image = My.Resources.Resources.Fendaren_Save
        Me.BtnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.AboveText
        Me.BtnSave.Location = New System.Drawing.Point(464, 7)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(134, 86)
        Me.BtnSave.TabIndex = 16
        Me.BtnSave.Text = "BtnSave"
        '
        'BtnAdd
        '
        Me.BtnAdd.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnAdd.ImageOptions.Image = My.Resources.Resources.Fendaren_Add
        Me.BtnAdd.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.AboveText
        Me.BtnAdd.Location = New System.Drawing.Point(182, 7)
        Me.BtnAdd.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnAdd.Name = "BtnAdd"
        Me.BtnAdd.Size = New System.Drawing.Size(134, 86)
        Me.BtnAdd.TabIndex = 14
        Me.BtnAdd.Text = "BtnAdd"
        '
        'BtnDelete
        '
        Me.BtnDelete.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnDelete.ImageOptions.Image = My.Resources.Resources.Fendaren_Delete
        Me.BtnDelete.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.AboveText
        Me.BtnDelete.Location = New System.Drawing.Point(324, 7)
        Me.BtnDelete.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Size = New System.Drawing.Size(134, 86)
        Me.BtnDelete.TabIndex = 15
        Me.BtnDelete.Text = "BtnDelete"
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(626, 96)
        Me.PanelControl3.TabIndex = 24
        '
        'cmbMasterID
        '
        Me.cmbMasterID.Location = New System.Drawing.Point(202, 228)
        Me.cmbMasterID.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbMasterID.Name = "cmbMasterID"
        Me.cmbMasterID.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbMasterID.Properties.Appearance.Options.UseBackColor = True
        Me.cmbMasterID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbMasterID.Properties.DropDownRows = 8
        Me.cmbMasterID.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbMasterID.Properties.HotTrackItems = False
        Me.cmbMasterID.Properties.NullText = ""
        Me.cmbMasterID.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbMasterID.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbMasterID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbMasterID.Size = New System.Drawing.Size(366, 26)
        Me.cmbMasterID.TabIndex = 4
        '
        'LblMasterID
        '
        Me.LblMasterID.Location = New System.Drawing.Point(58, 235)
        Me.LblMasterID.Margin = New System.Windows.Forms.Padding(4)
        Me.LblMasterID.Name = "LblMasterID"
        Me.LblMasterID.Size = New System.Drawing.Size(84, 19)
        Me.LblMasterID.TabIndex = 22
        Me.LblMasterID.Text = "LblMasterID"
        '
        'cmbStockCode
        '
        Me.cmbStockCode.Location = New System.Drawing.Point(202, 190)
        Me.cmbStockCode.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbStockCode.Name = "cmbStockCode"
        Me.cmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbStockCode.Properties.DropDownRows = 8
        Me.cmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbStockCode.Properties.HotTrackItems = False
        Me.cmbStockCode.Properties.NullText = ""
        Me.cmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbStockCode.Size = New System.Drawing.Size(366, 26)
        Me.cmbStockCode.TabIndex = 3
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "Please select stock code"
        Me.dvpNull.SetValidationRule(Me.cmbStockCode, ConditionValidationRule2)
        '
        'grpBondDetails
        '
        Me.grpBondDetails.Controls.Add(Me.calcPurchYield)
        Me.grpBondDetails.Controls.Add(Me.dtpNCD)
        Me.grpBondDetails.Controls.Add(Me.dtpLCD)
        Me.grpBondDetails.Controls.Add(Me.LblNCD)
        Me.grpBondDetails.Controls.Add(Me.LblLCD)
        Me.grpBondDetails.Controls.Add(Me.LblAccruedInterest)
        Me.grpBondDetails.Controls.Add(Me.CalcAccruedInterest)
        Me.grpBondDetails.Controls.Add(Me.LblPurchaseYield)
        Me.grpBondDetails.Controls.Add(Me.LblPurchaseDate)
        Me.grpBondDetails.Controls.Add(Me.dtpPurchaseDate)
        Me.grpBondDetails.Location = New System.Drawing.Point(1220, 37)
        Me.grpBondDetails.Margin = New System.Windows.Forms.Padding(4)
        Me.grpBondDetails.Name = "grpBondDetails"
        Me.grpBondDetails.Size = New System.Drawing.Size(573, 225)
        Me.grpBondDetails.TabIndex = 8
        Me.grpBondDetails.Text = "grpBondDetails"
        '
        'calcPurchYield
        '
        Me.calcPurchYield.Location = New System.Drawing.Point(177, 77)
        Me.calcPurchYield.Margin = New System.Windows.Forms.Padding(4)
        Me.calcPurchYield.Name = "calcPurchYield"
        Me.calcPurchYield.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcPurchYield.Properties.Appearance.Options.UseBackColor = True
        Me.calcPurchYield.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcPurchYield.Properties.DisplayFormat.FormatString = "{0:#.########%}"
        Me.calcPurchYield.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcPurchYield.Properties.MaskSettings.Set("mask", "p6")
        Me.calcPurchYield.Properties.MaxLength = 8
        Me.calcPurchYield.Properties.Precision = 8
        Me.calcPurchYield.Size = New System.Drawing.Size(366, 26)
        ToolTipTitleItem25.Text = "Bond Yield"
        ToolTipItem25.LeftIndent = 6
        ToolTipItem25.Text = "Key in Yield and let system calculate Bond Price (Price will be display at the abo" & "ve calculation box)"
        ToolTipTitleItem26.LeftIndent = 6
        ToolTipTitleItem26.Text = "(ignore this if you wish to key in yourself)"
        SuperToolTip13.Items.Add(ToolTipTitleItem25)
        SuperToolTip13.Items.Add(ToolTipItem25)
        SuperToolTip13.Items.Add(ToolTipTitleItem26)
        Me.calcPurchYield.SuperTip = SuperToolTip13
        Me.calcPurchYield.TabIndex = 14
        Me.calcPurchYield.TabStop = False
        '
        'dtpNCD
        '
        Me.dtpNCD.EditValue = Nothing
        Me.dtpNCD.Location = New System.Drawing.Point(177, 191)
        Me.dtpNCD.Margin = New System.Windows.Forms.Padding(4)
        Me.dtpNCD.Name = "dtpNCD"
        Me.dtpNCD.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpNCD.Properties.Appearance.Options.UseBackColor = True
        Me.dtpNCD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpNCD.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpNCD.Size = New System.Drawing.Size(366, 26)
        Me.dtpNCD.TabIndex = 13
        '
        'dtpLCD
        '
        Me.dtpLCD.EditValue = Nothing
        Me.dtpLCD.Location = New System.Drawing.Point(177, 153)
        Me.dtpLCD.Margin = New System.Windows.Forms.Padding(4)
        Me.dtpLCD.Name = "dtpLCD"
        Me.dtpLCD.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpLCD.Properties.Appearance.Options.UseBackColor = True
        Me.dtpLCD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpLCD.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpLCD.Size = New System.Drawing.Size(366, 26)
        Me.dtpLCD.TabIndex = 12
        '
        'LblNCD
        '
        Me.LblNCD.Location = New System.Drawing.Point(33, 202)
        Me.LblNCD.Margin = New System.Windows.Forms.Padding(4)
        Me.LblNCD.Name = "LblNCD"
        Me.LblNCD.Size = New System.Drawing.Size(53, 19)
        Me.LblNCD.TabIndex = 11
        Me.LblNCD.Text = "LblNCD"
        '
        'LblLCD
        '
        Me.LblLCD.Location = New System.Drawing.Point(33, 164)
        Me.LblLCD.Margin = New System.Windows.Forms.Padding(4)
        Me.LblLCD.Name = "LblLCD"
        Me.LblLCD.Size = New System.Drawing.Size(50, 19)
        Me.LblLCD.TabIndex = 10
        Me.LblLCD.Text = "LblLCD"
        '
        'LblAccruedInterest
        '
        Me.LblAccruedInterest.Location = New System.Drawing.Point(33, 126)
        Me.LblAccruedInterest.Margin = New System.Windows.Forms.Padding(4)
        Me.LblAccruedInterest.Name = "LblAccruedInterest"
        Me.LblAccruedInterest.Size = New System.Drawing.Size(132, 19)
        Me.LblAccruedInterest.TabIndex = 9
        Me.LblAccruedInterest.Text = "LblAccruedInterest"
        '
        'CalcAccruedInterest
        '
        Me.CalcAccruedInterest.Location = New System.Drawing.Point(177, 115)
        Me.CalcAccruedInterest.Margin = New System.Windows.Forms.Padding(4)
        Me.CalcAccruedInterest.Name = "CalcAccruedInterest"
        Me.CalcAccruedInterest.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcAccruedInterest.Properties.Appearance.Options.UseBackColor = True
        Me.CalcAccruedInterest.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcAccruedInterest.Properties.DisplayFormat.FormatString = "{0:n}"
        Me.CalcAccruedInterest.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcAccruedInterest.Size = New System.Drawing.Size(366, 26)
        Me.CalcAccruedInterest.TabIndex = 11
        '
        'LblPurchaseYield
        '
        Me.LblPurchaseYield.Location = New System.Drawing.Point(33, 88)
        Me.LblPurchaseYield.Margin = New System.Windows.Forms.Padding(4)
        Me.LblPurchaseYield.Name = "LblPurchaseYield"
        Me.LblPurchaseYield.Size = New System.Drawing.Size(119, 19)
        Me.LblPurchaseYield.TabIndex = 8
        Me.LblPurchaseYield.Text = "LblPurchaseYield"
        '
        'LblPurchaseDate
        '
        Me.LblPurchaseDate.Location = New System.Drawing.Point(33, 50)
        Me.LblPurchaseDate.Margin = New System.Windows.Forms.Padding(4)
        Me.LblPurchaseDate.Name = "LblPurchaseDate"
        Me.LblPurchaseDate.Size = New System.Drawing.Size(116, 19)
        Me.LblPurchaseDate.TabIndex = 7
        Me.LblPurchaseDate.Text = "LblPurchaseDate"
        '
        'dtpPurchaseDate
        '
        Me.dtpPurchaseDate.EditValue = Nothing
        Me.dtpPurchaseDate.Location = New System.Drawing.Point(177, 39)
        Me.dtpPurchaseDate.Margin = New System.Windows.Forms.Padding(4)
        Me.dtpPurchaseDate.Name = "dtpPurchaseDate"
        Me.dtpPurchaseDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpPurchaseDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpPurchaseDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpPurchaseDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpPurchaseDate.Size = New System.Drawing.Size(366, 26)
        ToolTipTitleItem23.Text = "Settlement Date"
        ToolTipItem24.LeftIndent = 6
        ToolTipItem24.Text = "Please select Settlement Date."
        SuperToolTip12.Items.Add(ToolTipTitleItem23)
        SuperToolTip12.Items.Add(ToolTipItem24)
        Me.dtpPurchaseDate.SuperTip = SuperToolTip12
        Me.dtpPurchaseDate.TabIndex = 9
        '
        'LblExchangeRate
        '
        Me.LblExchangeRate.Location = New System.Drawing.Point(634, 194)
        Me.LblExchangeRate.Margin = New System.Windows.Forms.Padding(4)
        Me.LblExchangeRate.Name = "LblExchangeRate"
        Me.LblExchangeRate.Size = New System.Drawing.Size(119, 19)
        Me.LblExchangeRate.TabIndex = 6
        Me.LblExchangeRate.Text = "LblExchangeRate"
        '
        'CalcExchangeRate
        '
        Me.CalcExchangeRate.Location = New System.Drawing.Point(778, 190)
        Me.CalcExchangeRate.Margin = New System.Windows.Forms.Padding(4)
        Me.CalcExchangeRate.Name = "CalcExchangeRate"
        Me.CalcExchangeRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcExchangeRate.Properties.Appearance.Options.UseBackColor = True
        Me.CalcExchangeRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcExchangeRate.Properties.DisplayFormat.FormatString = "{0:n12}"
        Me.CalcExchangeRate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcExchangeRate.Properties.MaxLength = 30
        Me.CalcExchangeRate.Properties.Precision = 12
        Me.CalcExchangeRate.Size = New System.Drawing.Size(366, 26)
        Me.CalcExchangeRate.TabIndex = 7
        '
        'LblUFV
        '
        Me.LblUFV.Location = New System.Drawing.Point(634, 159)
        Me.LblUFV.Margin = New System.Windows.Forms.Padding(4)
        Me.LblUFV.Name = "LblUFV"
        Me.LblUFV.Size = New System.Drawing.Size(50, 19)
        Me.LblUFV.TabIndex = 5
        Me.LblUFV.Text = "LblUFV"
        '
        'CalcUFV
        '
        Me.CalcUFV.Location = New System.Drawing.Point(778, 152)
        Me.CalcUFV.Margin = New System.Windows.Forms.Padding(4)
        Me.CalcUFV.Name = "CalcUFV"
        Me.CalcUFV.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcUFV.Properties.Appearance.Options.UseBackColor = True
        Me.CalcUFV.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcUFV.Properties.DisplayFormat.FormatString = "{0:n}"
        Me.CalcUFV.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcUFV.Size = New System.Drawing.Size(366, 26)
        Me.CalcUFV.TabIndex = 6
        '
        'LblPurchasePrice
        '
        Me.LblPurchasePrice.Location = New System.Drawing.Point(634, 124)
        Me.LblPurchasePrice.Margin = New System.Windows.Forms.Padding(4)
        Me.LblPurchasePrice.Name = "LblPurchasePrice"
        Me.LblPurchasePrice.Size = New System.Drawing.Size(118, 19)
        Me.LblPurchasePrice.TabIndex = 4
        Me.LblPurchasePrice.Text = "LblPurchasePrice"
        '
        'CalcPurchasePrice
        '
        Me.CalcPurchasePrice.Location = New System.Drawing.Point(778, 114)
        Me.CalcPurchasePrice.Margin = New System.Windows.Forms.Padding(4)
        Me.CalcPurchasePrice.Name = "CalcPurchasePrice"
        Me.CalcPurchasePrice.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcPurchasePrice.Properties.Appearance.Options.UseBackColor = True
        Me.CalcPurchasePrice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcPurchasePrice.Properties.DisplayFormat.FormatString = "{0:n12}"
        Me.CalcPurchasePrice.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcPurchasePrice.Properties.MaxLength = 30
        Me.CalcPurchasePrice.Properties.Precision = 12
        Me.CalcPurchasePrice.Size = New System.Drawing.Size(366, 26)
        Me.CalcPurchasePrice.TabIndex = 5
        '
        'LblAccDate
        '
        Me.LblAccDate.Location = New System.Drawing.Point(58, 121)
        Me.LblAccDate.Margin = New System.Windows.Forms.Padding(4)
        Me.LblAccDate.Name = "LblAccDate"
        Me.LblAccDate.Size = New System.Drawing.Size(78, 19)
        Me.LblAccDate.TabIndex = 1
        Me.LblAccDate.Text = "LblAccDate"
        '
        'LblStockCode
        '
        Me.LblStockCode.Location = New System.Drawing.Point(58, 197)
        Me.LblStockCode.Margin = New System.Windows.Forms.Padding(4)
        Me.LblStockCode.Name = "LblStockCode"
        Me.LblStockCode.Size = New System.Drawing.Size(95, 19)
        Me.LblStockCode.TabIndex = 3
        Me.LblStockCode.Text = "LblStockCode"
        '
        'LblFundCode
        '
        Me.LblFundCode.Location = New System.Drawing.Point(58, 159)
        Me.LblFundCode.Margin = New System.Windows.Forms.Padding(4)
        Me.LblFundCode.Name = "LblFundCode"
        Me.LblFundCode.Size = New System.Drawing.Size(92, 19)
        Me.LblFundCode.TabIndex = 2
        Me.LblFundCode.Text = "LblFundCode"
        '
        'LblTransferType
        '
        Me.LblTransferType.Location = New System.Drawing.Point(58, 63)
        Me.LblTransferType.Margin = New System.Windows.Forms.Padding(4)
        Me.LblTransferType.Name = "LblTransferType"
        Me.LblTransferType.Size = New System.Drawing.Size(115, 19)
        Me.LblTransferType.TabIndex = 0
        Me.LblTransferType.Text = "LblTransferType"
        '
        'rgTransferType
        '
        Me.rgTransferType.EditValue = False
        Me.rgTransferType.Location = New System.Drawing.Point(202, 37)
        Me.rgTransferType.Margin = New System.Windows.Forms.Padding(4)
        Me.rgTransferType.Name = "rgTransferType"
        Me.rgTransferType.Properties.AccessibleName = ""
        Me.rgTransferType.Properties.AccessibleRole = System.Windows.Forms.AccessibleRole.ButtonDropDownGrid
        Me.rgTransferType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.rgTransferType.Properties.Appearance.Options.UseBackColor = True
        Me.rgTransferType.Properties.Columns = 2
        Me.rgTransferType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "Transfer In"), New DevExpress.XtraEditors.Controls.RadioGroupItem(True, "Transfer Out")})
        Me.rgTransferType.Size = New System.Drawing.Size(366, 69)
        ToolTipTitleItem21.Text = "Cash Transaction Type"
        ToolTipItem21.LeftIndent = 6
        ToolTipItem21.Text = "Please select Cash Transaction Type: - " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Injection o" &
    "r Withdrawal"
        SuperToolTip10.Items.Add(ToolTipTitleItem21)
        SuperToolTip10.Items.Add(ToolTipItem21)
        Me.rgTransferType.SuperTip = SuperToolTip10
        Me.rgTransferType.TabIndex = 0
        '
        'rgProductType
        '
        Me.rgProductType.EditValue = False
        Me.rgProductType.Location = New System.Drawing.Point(202, 63)
        Me.rgProductType.Margin = New System.Windows.Forms.Padding(4)
        Me.rgProductType.Name = "rgProductType"
        Me.rgProductType.Properties.AccessibleName = ""
        Me.rgProductType.Properties.AccessibleRole = System.Windows.Forms.AccessibleRole.ButtonDropDownGrid
        Me.rgProductType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.rgProductType.Properties.Appearance.Options.UseBackColor = True
        Me.rgProductType.Properties.Columns = 2
        Me.rgProductType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "Bond"), New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "Equity"), New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "Cash")})
        Me.rgProductType.Size = New System.Drawing.Size(366, 42)
        ToolTipTitleItem22.Text = "Cash Transaction Type"
        ToolTipItem22.LeftIndent = 6
        ToolTipItem22.Text = "Please select Cash Transaction Type: - " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Injection o" &
    "r Withdrawal"
        SuperToolTip11.Items.Add(ToolTipTitleItem22)
        SuperToolTip11.Items.Add(ToolTipItem22)
        Me.rgProductType.SuperTip = SuperToolTip11
        Me.rgProductType.TabIndex = 19
        Me.rgProductType.Visible = False
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(202, 152)
        Me.cmbFundCode.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(366, 26)
        Me.cmbFundCode.TabIndex = 2
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "Please select fund code"
        Me.dvpNull.SetValidationRule(Me.cmbFundCode, ConditionValidationRule3)
        '
        'dtpAccDate
        '
        Me.dtpAccDate.EditValue = Nothing
        Me.dtpAccDate.Location = New System.Drawing.Point(202, 114)
        Me.dtpAccDate.Margin = New System.Windows.Forms.Padding(4)
        Me.dtpAccDate.Name = "dtpAccDate"
        Me.dtpAccDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpAccDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpAccDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpAccDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpAccDate.Size = New System.Drawing.Size(366, 26)
        Me.dtpAccDate.TabIndex = 1
        '
        'LblProductType
        '
        Me.LblProductType.Location = New System.Drawing.Point(58, 63)
        Me.LblProductType.Margin = New System.Windows.Forms.Padding(4)
        Me.LblProductType.Name = "LblProductType"
        Me.LblProductType.Size = New System.Drawing.Size(94, 19)
        Me.LblProductType.TabIndex = 17
        Me.LblProductType.Text = "Product Type"
        Me.LblProductType.Visible = False
        '
        'txtRemarks
        '
        Me.txtRemarks.Location = New System.Drawing.Point(778, 34)
        Me.txtRemarks.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtRemarks.Properties.Appearance.Options.UseBackColor = True
        Me.txtRemarks.Size = New System.Drawing.Size(366, 73)
        Me.txtRemarks.TabIndex = 34
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.grpStockDetails)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 430)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1911, 367)
        Me.PanelControl1.TabIndex = 1
        '
        'grpStockDetails
        '
        Me.grpStockDetails.Controls.Add(Me.gcStockDetails)
        Me.grpStockDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpStockDetails.Location = New System.Drawing.Point(2, 2)
        Me.grpStockDetails.Margin = New System.Windows.Forms.Padding(4)
        Me.grpStockDetails.Name = "grpStockDetails"
        Me.grpStockDetails.Size = New System.Drawing.Size(1907, 363)
        Me.grpStockDetails.TabIndex = 17
        '
        'gcStockDetails
        '
        Me.gcStockDetails.Controls.Add(Me.GridControl1)
        Me.gcStockDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcStockDetails.Location = New System.Drawing.Point(2, 34)
        Me.gcStockDetails.Margin = New System.Windows.Forms.Padding(4)
        Me.gcStockDetails.Name = "gcStockDetails"
        Me.gcStockDetails.Size = New System.Drawing.Size(1903, 327)
        Me.gcStockDetails.TabIndex = 18
        Me.gcStockDetails.Text = "gcStockDetails"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4)
        Me.GridControl1.Location = New System.Drawing.Point(2, 34)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(1899, 291)
        Me.GridControl1.TabIndex = 19
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcProductType, Me.gcTrnCode, Me.gcFundCode, Me.gcStockCode, Me.gcPurchaseDate, Me.gcMaturityDate, Me.gcAccDate, Me.gcTranYTM, Me.gcPurchasePrice, Me.gcPurchaseYieldPerc, Me.gcCost, Me.gcUnitFaceValue, Me.gcProceed, Me.gcAccruedInterest, Me.gccAmount, Me.gcExchangeRate, Me.gcLCD, Me.gcNCD, Me.gcBankAcc, Me.gcRemarks})
        Me.GridView1.DetailHeight = 415
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsEditForm.PopupEditFormWidth = 1029
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.GridView1.OptionsSelection.UseIndicatorForSelection = False
        '
        'gcProductType
        '
        Me.gcProductType.Caption = "gcProductType"
        Me.gcProductType.FieldName = "qProductType"
        Me.gcProductType.MinWidth = 25
        Me.gcProductType.Name = "gcProductType"
        Me.gcProductType.OptionsColumn.AllowEdit = False
        Me.gcProductType.Width = 25
        '
        'gcTrnCode
        '
        Me.gcTrnCode.Caption = "gcTrnCode"
        Me.gcTrnCode.FieldName = "qTrnCode"
        Me.gcTrnCode.MinWidth = 25
        Me.gcTrnCode.Name = "gcTrnCode"
        Me.gcTrnCode.OptionsColumn.AllowEdit = False
        Me.gcTrnCode.Visible = True
        Me.gcTrnCode.VisibleIndex = 1
        Me.gcTrnCode.Width = 39
        '
        'gcFundCode
        '
        Me.gcFundCode.Caption = "gcFundCode"
        Me.gcFundCode.FieldName = "qFundCode"
        Me.gcFundCode.MinWidth = 25
        Me.gcFundCode.Name = "gcFundCode"
        Me.gcFundCode.OptionsColumn.AllowEdit = False
        Me.gcFundCode.Visible = True
        Me.gcFundCode.VisibleIndex = 2
        Me.gcFundCode.Width = 132
        '
        'gcStockCode
        '
        Me.gcStockCode.Caption = "gcStockCode"
        Me.gcStockCode.FieldName = "qStockCode"
        Me.gcStockCode.MinWidth = 25
        Me.gcStockCode.Name = "gcStockCode"
        Me.gcStockCode.OptionsColumn.AllowEdit = False
        Me.gcStockCode.Visible = True
        Me.gcStockCode.VisibleIndex = 3
        Me.gcStockCode.Width = 132
        '
        'gcPurchaseDate
        '
        Me.gcPurchaseDate.Caption = "gcPurchaseDate"
        Me.gcPurchaseDate.FieldName = "PurchaseDate"
        Me.gcPurchaseDate.MinWidth = 25
        Me.gcPurchaseDate.Name = "gcPurchaseDate"
        Me.gcPurchaseDate.Visible = True
        Me.gcPurchaseDate.VisibleIndex = 4
        Me.gcPurchaseDate.Width = 96
        '
        'gcMaturityDate
        '
        Me.gcMaturityDate.Caption = "gcMaturityDate"
        Me.gcMaturityDate.FieldName = "MaturityDate"
        Me.gcMaturityDate.MinWidth = 31
        Me.gcMaturityDate.Name = "gcMaturityDate"
        Me.gcMaturityDate.Visible = True
        Me.gcMaturityDate.VisibleIndex = 5
        Me.gcMaturityDate.Width = 121
        '
        'gcAccDate
        '
        Me.gcAccDate.Caption = "gcAccDate"
        Me.gcAccDate.DisplayFormat.FormatString = "d"
        Me.gcAccDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gcAccDate.FieldName = "AccDate"
        Me.gcAccDate.MinWidth = 25
        Me.gcAccDate.Name = "gcAccDate"
        Me.gcAccDate.Visible = True
        Me.gcAccDate.VisibleIndex = 6
        Me.gcAccDate.Width = 96
        '
        'gcTranYTM
        '
        Me.gcTranYTM.Caption = "gcTranYTM"
        Me.gcTranYTM.FieldName = "TranYTM"
        Me.gcTranYTM.MinWidth = 31
        Me.gcTranYTM.Name = "gcTranYTM"
        Me.gcTranYTM.Visible = True
        Me.gcTranYTM.VisibleIndex = 7
        Me.gcTranYTM.Width = 121
        '
        'gcPurchasePrice
        '
        Me.gcPurchasePrice.Caption = "gcPurchasePrice"
        Me.gcPurchasePrice.FieldName = "PurchasePrice"
        Me.gcPurchasePrice.MinWidth = 25
        Me.gcPurchasePrice.Name = "gcPurchasePrice"
        Me.gcPurchasePrice.Visible = True
        Me.gcPurchasePrice.VisibleIndex = 8
        Me.gcPurchasePrice.Width = 96
        '
        'gcPurchaseYieldPerc
        '
        Me.gcPurchaseYieldPerc.Caption = "gcPurchaseYieldPerc"
        Me.gcPurchaseYieldPerc.FieldName = "PurchaseYield"
        Me.gcPurchaseYieldPerc.MinWidth = 25
        Me.gcPurchaseYieldPerc.Name = "gcPurchaseYieldPerc"
        Me.gcPurchaseYieldPerc.Visible = True
        Me.gcPurchaseYieldPerc.VisibleIndex = 9
        Me.gcPurchaseYieldPerc.Width = 96
        '
        'gcCost
        '
        Me.gcCost.Caption = "gcCost"
        Me.gcCost.FieldName = "Cost"
        Me.gcCost.MinWidth = 25
        Me.gcCost.Name = "gcCost"
        Me.gcCost.Visible = True
        Me.gcCost.VisibleIndex = 11
        Me.gcCost.Width = 96
        '
        'gcUnitFaceValue
        '
        Me.gcUnitFaceValue.Caption = "gcUnitFaceValue"
        Me.gcUnitFaceValue.FieldName = "UnitFaceValue"
        Me.gcUnitFaceValue.MinWidth = 25
        Me.gcUnitFaceValue.Name = "gcUnitFaceValue"
        Me.gcUnitFaceValue.Visible = True
        Me.gcUnitFaceValue.VisibleIndex = 10
        Me.gcUnitFaceValue.Width = 96
        '
        'gcProceed
        '
        Me.gcProceed.Caption = "gcProceed"
        Me.gcProceed.DisplayFormat.FormatString = "n2"
        Me.gcProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcProceed.FieldName = "Proceed"
        Me.gcProceed.MinWidth = 25
        Me.gcProceed.Name = "gcProceed"
        Me.gcProceed.Visible = True
        Me.gcProceed.VisibleIndex = 12
        Me.gcProceed.Width = 96
        '
        'gcAccruedInterest
        '
        Me.gcAccruedInterest.Caption = "gcAccruedInterest"
        Me.gcAccruedInterest.FieldName = "AccruedInterest"
        Me.gcAccruedInterest.MinWidth = 25
        Me.gcAccruedInterest.Name = "gcAccruedInterest"
        Me.gcAccruedInterest.Visible = True
        Me.gcAccruedInterest.VisibleIndex = 13
        Me.gcAccruedInterest.Width = 96
        '
        'gccAmount
        '
        Me.gccAmount.Caption = "gccAmount"
        Me.gccAmount.DisplayFormat.FormatString = "#,##0.00"
        Me.gccAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccAmount.FieldName = "Amount"
        Me.gccAmount.MinWidth = 25
        Me.gccAmount.Name = "gccAmount"
        Me.gccAmount.OptionsColumn.AllowEdit = False
        Me.gccAmount.Visible = True
        Me.gccAmount.VisibleIndex = 14
        Me.gccAmount.Width = 96
        '
        'gcExchangeRate
        '
        Me.gcExchangeRate.Caption = "gcExchangeRate"
        Me.gcExchangeRate.FieldName = "ExchangeRate"
        Me.gcExchangeRate.MinWidth = 25
        Me.gcExchangeRate.Name = "gcExchangeRate"
        Me.gcExchangeRate.OptionsColumn.AllowEdit = False
        Me.gcExchangeRate.Visible = True
        Me.gcExchangeRate.VisibleIndex = 15
        Me.gcExchangeRate.Width = 96
        '
        'gcLCD
        '
        Me.gcLCD.Caption = "gcLCD"
        Me.gcLCD.FieldName = "LCD"
        Me.gcLCD.MinWidth = 25
        Me.gcLCD.Name = "gcLCD"
        Me.gcLCD.Visible = True
        Me.gcLCD.VisibleIndex = 16
        Me.gcLCD.Width = 96
        '
        'gcNCD
        '
        Me.gcNCD.Caption = "gcNCD"
        Me.gcNCD.FieldName = "NCD"
        Me.gcNCD.MinWidth = 25
        Me.gcNCD.Name = "gcNCD"
        Me.gcNCD.Visible = True
        Me.gcNCD.VisibleIndex = 17
        Me.gcNCD.Width = 96
        '
        'gcBankAcc
        '
        Me.gcBankAcc.Caption = "gcBankAcc"
        Me.gcBankAcc.FieldName = "qBankAccNo"
        Me.gcBankAcc.MinWidth = 31
        Me.gcBankAcc.Name = "gcBankAcc"
        Me.gcBankAcc.Visible = True
        Me.gcBankAcc.VisibleIndex = 18
        Me.gcBankAcc.Width = 121
        '
        'gcRemarks
        '
        Me.gcRemarks.Caption = "gcRemarks"
        Me.gcRemarks.FieldName = "Remarks"
        Me.gcRemarks.MinWidth = 31
        Me.gcRemarks.Name = "gcRemarks"
        Me.gcRemarks.Visible = True
        Me.gcRemarks.VisibleIndex = 19
        Me.gcRemarks.Width = 121
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Caption = "Check"
        Me.RepositoryItemCheckEdit1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.RepositoryItemCheckEdit1.DisplayValueChecked = "1"
        Me.RepositoryItemCheckEdit1.DisplayValueUnchecked = "0"
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        Me.RepositoryItemCheckEdit1.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        '
        'UcRPTransferInOut
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.grpTransfer)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "UcRPTransferInOut"
        Me.Size = New System.Drawing.Size(1911, 797)
        CType(Me.grpTransfer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpTransfer.ResumeLayout(False)
        Me.grpTransfer.PerformLayout()
        CType(Me.CalcExchangeRateIn.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcTranYTM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpMM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpMM.ResumeLayout(False)
        Me.grpMM.PerformLayout()
        CType(Me.cmbBankAccMM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcAmountMM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteMaturityDateMM.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteMaturityDateMM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcAccruedInterestMM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtePurchaseDateMM.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtePurchaseDateMM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rgMMType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkTransferTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundTran.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbInvType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpETF, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpETF.ResumeLayout(False)
        Me.grpETF.PerformLayout()
        CType(Me.txtTotalUnits.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNAVPerUnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCshComponent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMasterID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBondDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBondDetails.ResumeLayout(False)
        Me.grpBondDetails.PerformLayout()
        CType(Me.calcPurchYield.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpNCD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpNCD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpLCD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpLCD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcAccruedInterest.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpPurchaseDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpPurchaseDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcExchangeRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcUFV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcPurchasePrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rgTransferType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rgProductType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAccDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRemarks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.grpStockDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpStockDetails.ResumeLayout(False)
        CType(Me.gcStockDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcStockDetails.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpNull, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
