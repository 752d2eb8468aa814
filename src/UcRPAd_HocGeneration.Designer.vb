Partial Class UcRPAd_HocGeneration
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule8 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule9 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule10 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule11 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule12 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule13 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule14 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule15 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule16 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule17 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule18 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule19 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule20 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule21 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule22 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule23 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule24 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule25 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule26 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule27 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ComponentResourceManager As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRPAd_HocGeneration))
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.LblExportType = New DevExpress.XtraEditors.LabelControl()
        Me.cmbExportType = New FendarenControls.FendarenLookUpEdit()
        Me.cmbInvtype = New FendarenControls.FendarenLookUpEdit()
        Me.btnEditSelectFolder = New DevExpress.XtraEditors.ButtonEdit()
        Me.CmbPath = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelCurrentInvtype = New DevExpress.XtraEditors.LabelControl()
        Me.LabelInvesttype = New DevExpress.XtraEditors.LabelControl()
        Me.cmbMasterId = New FendarenControls.FendarenLookUpEdit()
        Me.FendarenLookUpEdit2 = New FendarenControls.FendarenLookUpEdit()
        Me.cmbFundGrpCode = New FendarenControls.FendarenLookUpEdit()
        Me.dtpEnddate = New DevExpress.XtraEditors.DateEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.txtRemarks = New System.Windows.Forms.TextBox()
        Me.pcPaymentType = New DevExpress.XtraEditors.PanelControl()
        Me.lblUTFlag = New DevExpress.XtraEditors.LabelControl()
        Me.grpSplitDetails = New DevExpress.XtraEditors.GroupControl()
        Me.dtpPaymentDate = New DevExpress.XtraEditors.DateEdit()
        Me.chkPayment = New DevExpress.XtraEditors.CheckEdit()
        Me.lblPaymentDate = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.rgUTFlag = New DevExpress.XtraEditors.RadioGroup()
        Me.cmbPaymentType = New FendarenControls.FendarenLookUpEdit()
        Me.dtpStartdate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.cboStockCycle = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.cboGenerateType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.BtnMapFund = New DevExpress.XtraEditors.SimpleButton()
        Me.btnGenerate = New DevExpress.XtraEditors.SimpleButton()
        Me.dvpCpnMtr = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpCshMat = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpSplitFee = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpCurrShadow = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpFXGain = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpBndSecurity = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpDEComputation = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpUpdateInvestmentType = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpFee = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.gcCshHolding = New DevExpress.XtraGrid.GridControl()
        Me.gvCshHolding = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcSelect = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcHistoryDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcMasterID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcFund = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcPurchaseDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcMaturityDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcAccDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcUnitFaceValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcqCPCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcBankAcc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcCostFC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcCostSC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcMarketValueFC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcAccInterest = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcCshMstAccruedVal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcParcelID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.BtnRefreshCshHolding = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutViewCard2 = New DevExpress.XtraGrid.Views.Layout.LayoutViewCard()
        Me.LayoutViewCard1 = New DevExpress.XtraGrid.Views.Layout.LayoutViewCard()
        Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        Me.dvpBloomIntUFV = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpRollGL = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpMarketCapNYield = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpISSHoldingReport = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.DxValidationProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpImpPriceExch4UT = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpMarginInterest = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpDailySchedulerReport = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.cmbExportType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbInvtype.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnEditSelectFolder.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbPath.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMasterId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FendarenLookUpEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundGrpCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEnddate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEnddate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.pcPaymentType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcPaymentType.SuspendLayout()
        CType(Me.grpSplitDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSplitDetails.SuspendLayout()
        CType(Me.dtpPaymentDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpPaymentDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPayment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgUTFlag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPaymentType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpStartdate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpStartdate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboStockCycle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboGenerateType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.dvpCpnMtr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpCshMat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpSplitFee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpCurrShadow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpFXGain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpBndSecurity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpDEComputation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpUpdateInvestmentType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpFee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.gcCshHolding, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvCshHolding, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.LayoutViewCard2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutViewCard1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpBloomIntUFV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpRollGL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpMarketCapNYield, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpISSHoldingReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpImpPriceExch4UT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpMarginInterest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpDailySchedulerReport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.LblExportType)
        Me.GroupControl1.Controls.Add(Me.cmbExportType)
        Me.GroupControl1.Controls.Add(Me.cmbInvtype)
        Me.GroupControl1.Controls.Add(Me.btnEditSelectFolder)
        Me.GroupControl1.Controls.Add(Me.CmbPath)
        Me.GroupControl1.Controls.Add(Me.LabelCurrentInvtype)
        Me.GroupControl1.Controls.Add(Me.LabelInvesttype)
        Me.GroupControl1.Controls.Add(Me.cmbMasterId)
        Me.GroupControl1.Controls.Add(Me.FendarenLookUpEdit2)
        Me.GroupControl1.Controls.Add(Me.cmbFundGrpCode)
        Me.GroupControl1.Controls.Add(Me.dtpEnddate)
        Me.GroupControl1.Controls.Add(Me.PanelControl1)
        Me.GroupControl1.Controls.Add(Me.pcPaymentType)
        Me.GroupControl1.Controls.Add(Me.dtpStartdate)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.LabelControl5)
        Me.GroupControl1.Controls.Add(Me.cboStockCycle)
        Me.GroupControl1.Controls.Add(Me.LabelControl9)
        Me.GroupControl1.Controls.Add(Me.cmbStockCode)
        Me.GroupControl1.Controls.Add(Me.LabelControl4)
        Me.GroupControl1.Controls.Add(Me.cmbFundCode)
        Me.GroupControl1.Controls.Add(Me.cboGenerateType)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(535, 482)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "fPlease Select Generate Type and Details"
        '
        'LblExportType
        '
        Me.LblExportType.Location = New System.Drawing.Point(52, 127)
        Me.LblExportType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblExportType.Name = "LblExportType"
        Me.LblExportType.Size = New System.Drawing.Size(80, 16)
        Me.LblExportType.TabIndex = 72
        Me.LblExportType.Text = "LblExportType"
        Me.LblExportType.Visible = False
        '
        'cmbExportType
        '
        Me.cmbExportType.Location = New System.Drawing.Point(190, 121)
        Me.cmbExportType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbExportType.Name = "cmbExportType"
        Me.cmbExportType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbExportType.Properties.Appearance.Options.UseBackColor = True
        Me.cmbExportType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbExportType.Properties.DropDownRows = 8
        Me.cmbExportType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbExportType.Properties.HotTrackItems = False
        Me.cmbExportType.Properties.NullText = ""
        Me.cmbExportType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbExportType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbExportType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbExportType.Size = New System.Drawing.Size(163, 22)
        ToolTipTitleItem1.Text = "fFund Code"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "fOption-1. Key in Fund Name or Fund Code and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Option-2. Click the ... for Fund List."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.cmbExportType.SuperTip = SuperToolTip1
        Me.cmbExportType.TabIndex = 71
        Me.cmbExportType.Visible = False
        '
        'cmbInvtype
        '
        Me.cmbInvtype.Location = New System.Drawing.Point(189, 217)
        Me.cmbInvtype.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbInvtype.Name = "cmbInvtype"
        Me.cmbInvtype.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbInvtype.Properties.Appearance.Options.UseBackColor = True
        Me.cmbInvtype.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbInvtype.Properties.DropDownRows = 8
        Me.cmbInvtype.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbInvtype.Properties.HotTrackItems = False
        Me.cmbInvtype.Properties.NullText = ""
        Me.cmbInvtype.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbInvtype.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbInvtype.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbInvtype.Size = New System.Drawing.Size(175, 22)
        ToolTipTitleItem2.Text = "fFund Code"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "fOption-1. Key in Fund Name or Fund Code and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Option-2. Click the ... for Fund List."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.cmbInvtype.SuperTip = SuperToolTip2
        Me.cmbInvtype.TabIndex = 66
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpUpdateInvestmentType.SetValidationRule(Me.cmbInvtype, ConditionValidationRule1)
        '
        'btnEditSelectFolder
        '
        Me.btnEditSelectFolder.Location = New System.Drawing.Point(189, 217)
        Me.btnEditSelectFolder.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnEditSelectFolder.Name = "btnEditSelectFolder"
        Me.btnEditSelectFolder.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.btnEditSelectFolder.Properties.Appearance.Options.UseBackColor = True
        Me.btnEditSelectFolder.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnEditSelectFolder.Size = New System.Drawing.Size(296, 22)
        Me.btnEditSelectFolder.TabIndex = 70
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "Value cannot be empty"
        Me.dvpISSHoldingReport.SetValidationRule(Me.btnEditSelectFolder, ConditionValidationRule2)
        '
        'CmbPath
        '
        Me.CmbPath.Location = New System.Drawing.Point(189, 89)
        Me.CmbPath.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbPath.Name = "CmbPath"
        Me.CmbPath.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbPath.Properties.Appearance.Options.UseBackColor = True
        Me.CmbPath.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbPath.Size = New System.Drawing.Size(271, 22)
        Me.CmbPath.TabIndex = 69
        Me.CmbPath.Visible = False
        '
        'LabelCurrentInvtype
        '
        Me.LabelCurrentInvtype.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LabelCurrentInvtype.Appearance.Options.UseForeColor = True
        Me.LabelCurrentInvtype.Location = New System.Drawing.Point(384, 220)
        Me.LabelCurrentInvtype.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelCurrentInvtype.Name = "LabelCurrentInvtype"
        Me.LabelCurrentInvtype.Size = New System.Drawing.Size(0, 16)
        Me.LabelCurrentInvtype.TabIndex = 68
        '
        'LabelInvesttype
        '
        Me.LabelInvesttype.Location = New System.Drawing.Point(51, 220)
        Me.LabelInvesttype.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelInvesttype.Name = "LabelInvesttype"
        Me.LabelInvesttype.Size = New System.Drawing.Size(88, 16)
        Me.LabelInvesttype.TabIndex = 67
        Me.LabelInvesttype.Text = "LabelInvesttype"
        '
        'cmbMasterId
        '
        Me.cmbMasterId.Location = New System.Drawing.Point(189, 185)
        Me.cmbMasterId.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbMasterId.Name = "cmbMasterId"
        Me.cmbMasterId.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbMasterId.Properties.Appearance.Options.UseBackColor = True
        Me.cmbMasterId.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbMasterId.Properties.DropDownRows = 8
        Me.cmbMasterId.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbMasterId.Properties.HotTrackItems = False
        Me.cmbMasterId.Properties.NullText = ""
        Me.cmbMasterId.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbMasterId.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbMasterId.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbMasterId.Size = New System.Drawing.Size(175, 22)
        ToolTipTitleItem3.Text = "fFund Code"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "fOption-1. Key in Fund Name or Fund Code and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Option-2. Click the ... for Fund L" &
    "ist."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.cmbMasterId.SuperTip = SuperToolTip3
        Me.cmbMasterId.TabIndex = 63
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpUpdateInvestmentType.SetValidationRule(Me.cmbMasterId, ConditionValidationRule3)
        Me.cmbMasterId.Visible = False
        '
        'FendarenLookUpEdit2
        '
        Me.FendarenLookUpEdit2.Location = New System.Drawing.Point(399, 185)
        Me.FendarenLookUpEdit2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.FendarenLookUpEdit2.Name = "FendarenLookUpEdit2"
        Me.FendarenLookUpEdit2.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.FendarenLookUpEdit2.Properties.Appearance.Options.UseBackColor = True
        Me.FendarenLookUpEdit2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.FendarenLookUpEdit2.Properties.DropDownRows = 8
        Me.FendarenLookUpEdit2.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.FendarenLookUpEdit2.Properties.HotTrackItems = False
        Me.FendarenLookUpEdit2.Properties.NullText = ""
        Me.FendarenLookUpEdit2.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.FendarenLookUpEdit2.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.FendarenLookUpEdit2.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.FendarenLookUpEdit2.Size = New System.Drawing.Size(175, 22)
        ToolTipTitleItem4.Text = "fStock Code"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "fOption-1. Key in Stock Name or Stock Code and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Option-2. Click the ... for Stock List."
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.FendarenLookUpEdit2.SuperTip = SuperToolTip4
        Me.FendarenLookUpEdit2.TabIndex = 64
        Me.FendarenLookUpEdit2.Visible = False
        '
        'cmbFundGrpCode
        '
        Me.cmbFundGrpCode.Location = New System.Drawing.Point(189, 153)
        Me.cmbFundGrpCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbFundGrpCode.Name = "cmbFundGrpCode"
        Me.cmbFundGrpCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundGrpCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFundGrpCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFundGrpCode.Properties.DropDownRows = 8
        Me.cmbFundGrpCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundGrpCode.Properties.HotTrackItems = False
        Me.cmbFundGrpCode.Properties.NullText = ""
        Me.cmbFundGrpCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundGrpCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbFundGrpCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundGrpCode.Size = New System.Drawing.Size(175, 22)
        ToolTipTitleItem5.Text = "fFund Code"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "fOption-1. Key in Fund Name or Fund Code and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Option-2. Click the ... for Fund L" &
    "ist."
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.cmbFundGrpCode.SuperTip = SuperToolTip5
        Me.cmbFundGrpCode.TabIndex = 4
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpISSHoldingReport.SetValidationRule(Me.cmbFundGrpCode, ConditionValidationRule4)
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpDEComputation.SetValidationRule(Me.cmbFundGrpCode, ConditionValidationRule5)
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpFee.SetValidationRule(Me.cmbFundGrpCode, ConditionValidationRule6)
        '
        'dtpEnddate
        '
        Me.dtpEnddate.EditValue = Nothing
        Me.dtpEnddate.Location = New System.Drawing.Point(189, 121)
        Me.dtpEnddate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpEnddate.Name = "dtpEnddate"
        Me.dtpEnddate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpEnddate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpEnddate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpEnddate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpEnddate.Size = New System.Drawing.Size(146, 22)
        ToolTipTitleItem6.Text = "fStart Date"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "fPlease Select Start Date."
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.dtpEnddate.SuperTip = SuperToolTip6
        Me.dtpEnddate.TabIndex = 3
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.dvpFee.SetValidationRule(Me.dtpEnddate, ConditionValidationRule7)
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        Me.dvpDEComputation.SetValidationRule(Me.dtpEnddate, ConditionValidationRule8)
        '
        'PanelControl1
        '
        Me.PanelControl1.AllowTouchScroll = True
        Me.PanelControl1.Controls.Add(Me.txtRemarks)
        Me.PanelControl1.Location = New System.Drawing.Point(610, 34)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(572, 258)
        Me.PanelControl1.TabIndex = 62
        '
        'txtRemarks
        '
        Me.txtRemarks.BackColor = System.Drawing.Color.White
        Me.txtRemarks.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRemarks.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtRemarks.Location = New System.Drawing.Point(2, 2)
        Me.txtRemarks.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtRemarks.Multiline = True
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.ReadOnly = True
        Me.txtRemarks.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtRemarks.Size = New System.Drawing.Size(568, 254)
        Me.txtRemarks.TabIndex = 0
        '
        'pcPaymentType
        '
        Me.pcPaymentType.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcPaymentType.Controls.Add(Me.lblUTFlag)
        Me.pcPaymentType.Controls.Add(Me.grpSplitDetails)
        Me.pcPaymentType.Controls.Add(Me.LabelControl3)
        Me.pcPaymentType.Controls.Add(Me.rgUTFlag)
        Me.pcPaymentType.Controls.Add(Me.cmbPaymentType)
        Me.pcPaymentType.Location = New System.Drawing.Point(42, 249)
        Me.pcPaymentType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pcPaymentType.Name = "pcPaymentType"
        Me.pcPaymentType.Size = New System.Drawing.Size(521, 219)
        Me.pcPaymentType.TabIndex = 53
        '
        'lblUTFlag
        '
        Me.lblUTFlag.Location = New System.Drawing.Point(9, 43)
        Me.lblUTFlag.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblUTFlag.Name = "lblUTFlag"
        Me.lblUTFlag.Size = New System.Drawing.Size(44, 16)
        Me.lblUTFlag.TabIndex = 64
        Me.lblUTFlag.Text = "fUTFlag"
        '
        'grpSplitDetails
        '
        Me.grpSplitDetails.Controls.Add(Me.dtpPaymentDate)
        Me.grpSplitDetails.Controls.Add(Me.chkPayment)
        Me.grpSplitDetails.Controls.Add(Me.lblPaymentDate)
        Me.grpSplitDetails.Location = New System.Drawing.Point(3, 95)
        Me.grpSplitDetails.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpSplitDetails.Name = "grpSplitDetails"
        Me.grpSplitDetails.Size = New System.Drawing.Size(481, 102)
        Me.grpSplitDetails.TabIndex = 63
        Me.grpSplitDetails.Text = "grpSplitDetails"
        '
        'dtpPaymentDate
        '
        Me.dtpPaymentDate.EditValue = Nothing
        Me.dtpPaymentDate.Location = New System.Drawing.Point(145, 30)
        Me.dtpPaymentDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpPaymentDate.Name = "dtpPaymentDate"
        Me.dtpPaymentDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpPaymentDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpPaymentDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpPaymentDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpPaymentDate.Size = New System.Drawing.Size(146, 22)
        ToolTipTitleItem7.Text = "fStart Date"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "fPlease Select Start Date."
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.dtpPaymentDate.SuperTip = SuperToolTip7
        Me.dtpPaymentDate.TabIndex = 8
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = "This value is not valid"
        Me.dvpCshMat.SetValidationRule(Me.dtpPaymentDate, ConditionValidationRule9)
        '
        'chkPayment
        '
        Me.chkPayment.Location = New System.Drawing.Point(145, 62)
        Me.chkPayment.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkPayment.Name = "chkPayment"
        Me.chkPayment.Properties.Caption = "chkPayment"
        Me.chkPayment.Size = New System.Drawing.Size(330, 21)
        Me.chkPayment.TabIndex = 9
        '
        'lblPaymentDate
        '
        Me.lblPaymentDate.Location = New System.Drawing.Point(6, 33)
        Me.lblPaymentDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblPaymentDate.Name = "lblPaymentDate"
        Me.lblPaymentDate.Size = New System.Drawing.Size(79, 16)
        Me.lblPaymentDate.TabIndex = 55
        Me.lblPaymentDate.Text = "fPaymentDate"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(9, 8)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(81, 16)
        Me.LabelControl3.TabIndex = 53
        Me.LabelControl3.Text = "fPaymentType"
        '
        'rgUTFlag
        '
        Me.rgUTFlag.Location = New System.Drawing.Point(148, 37)
        Me.rgUTFlag.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rgUTFlag.Name = "rgUTFlag"
        Me.rgUTFlag.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "fAll"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "fNonUnitTrust"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "fUnitTrust")})
        Me.rgUTFlag.Size = New System.Drawing.Size(321, 50)
        Me.rgUTFlag.TabIndex = 7
        '
        'cmbPaymentType
        '
        Me.cmbPaymentType.Location = New System.Drawing.Point(148, 5)
        Me.cmbPaymentType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbPaymentType.Name = "cmbPaymentType"
        Me.cmbPaymentType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbPaymentType.Properties.Appearance.Options.UseBackColor = True
        Me.cmbPaymentType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbPaymentType.Properties.DropDownRows = 8
        Me.cmbPaymentType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbPaymentType.Properties.HotTrackItems = False
        Me.cmbPaymentType.Properties.NullText = ""
        Me.cmbPaymentType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbPaymentType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbPaymentType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbPaymentType.Size = New System.Drawing.Size(117, 22)
        Me.cmbPaymentType.TabIndex = 6
        ConditionValidationRule10.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule10.ErrorText = "This value is not valid"
        Me.dvpSplitFee.SetValidationRule(Me.cmbPaymentType, ConditionValidationRule10)
        '
        'dtpStartdate
        '
        Me.dtpStartdate.EditValue = Nothing
        Me.dtpStartdate.Location = New System.Drawing.Point(189, 87)
        Me.dtpStartdate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpStartdate.Name = "dtpStartdate"
        Me.dtpStartdate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpStartdate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpStartdate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpStartdate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpStartdate.Size = New System.Drawing.Size(146, 22)
        ToolTipTitleItem8.Text = "fStart Date"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "fPlease Select Start Date."
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.dtpStartdate.SuperTip = SuperToolTip8
        Me.dtpStartdate.TabIndex = 2
        ConditionValidationRule11.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule11.ErrorText = "This value is not valid"
        Me.dvpImpPriceExch4UT.SetValidationRule(Me.dtpStartdate, ConditionValidationRule11)
        ConditionValidationRule12.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule12.ErrorText = "This value is not valid"
        Me.dvpISSHoldingReport.SetValidationRule(Me.dtpStartdate, ConditionValidationRule12)
        ConditionValidationRule13.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule13.ErrorText = "This value is not valid"
        Me.dvpFee.SetValidationRule(Me.dtpStartdate, ConditionValidationRule13)
        ConditionValidationRule14.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule14.ErrorText = "This value is not valid"
        Me.dvpBloomIntUFV.SetValidationRule(Me.dtpStartdate, ConditionValidationRule14)
        ConditionValidationRule15.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule15.ErrorText = "This value is not valid"
        Me.dvpDEComputation.SetValidationRule(Me.dtpStartdate, ConditionValidationRule15)
        ConditionValidationRule16.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule16.ErrorText = "This value is not valid"
        Me.dvpUpdateInvestmentType.SetValidationRule(Me.dtpStartdate, ConditionValidationRule16)
        ConditionValidationRule17.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule17.ErrorText = "This value is not valid"
        Me.dvpCshMat.SetValidationRule(Me.dtpStartdate, ConditionValidationRule17)
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(51, 92)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(62, 16)
        Me.LabelControl2.TabIndex = 51
        Me.LabelControl2.Text = "fStart Date"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(51, 156)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(68, 16)
        Me.LabelControl5.TabIndex = 47
        Me.LabelControl5.Text = "fStock Code"
        '
        'cboStockCycle
        '
        Me.cboStockCycle.Location = New System.Drawing.Point(189, 185)
        Me.cboStockCycle.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboStockCycle.Name = "cboStockCycle"
        Me.cboStockCycle.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cboStockCycle.Properties.Appearance.Options.UseBackColor = True
        Me.cboStockCycle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboStockCycle.Properties.Items.AddRange(New Object() {"Cycle 1", "Cycle 2"})
        Me.cboStockCycle.Size = New System.Drawing.Size(117, 22)
        ToolTipTitleItem9.Text = "fStock Cycle"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "fPlease Select Stock Cycle."
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.cboStockCycle.SuperTip = SuperToolTip9
        Me.cboStockCycle.TabIndex = 5
        ConditionValidationRule18.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule18.ErrorText = "This value is not valid"
        Me.dvpCpnMtr.SetValidationRule(Me.cboStockCycle, ConditionValidationRule18)
        ConditionValidationRule19.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule19.ErrorText = "This value is not valid"
        Me.dvpCshMat.SetValidationRule(Me.cboStockCycle, ConditionValidationRule19)
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(51, 188)
        Me.LabelControl9.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(69, 16)
        Me.LabelControl9.TabIndex = 48
        Me.LabelControl9.Text = "fStock Cycle"
        '
        'cmbStockCode
        '
        Me.cmbStockCode.Location = New System.Drawing.Point(189, 153)
        Me.cmbStockCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbStockCode.Name = "cmbStockCode"
        Me.cmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbStockCode.Properties.DropDownRows = 8
        Me.cmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbStockCode.Properties.HotTrackItems = False
        Me.cmbStockCode.Properties.NullText = ""
        Me.cmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbStockCode.Size = New System.Drawing.Size(175, 22)
        ToolTipTitleItem10.Text = "fStock Code"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "fOption-1. Key in Stock Name or Stock Code and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Option-2. Click the ... for Stock List."
        SuperToolTip10.Items.Add(ToolTipTitleItem10)
        SuperToolTip10.Items.Add(ToolTipItem10)
        Me.cmbStockCode.SuperTip = SuperToolTip10
        Me.cmbStockCode.TabIndex = 4
        ConditionValidationRule20.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule20.ErrorText = "This value is not valid"
        Me.dvpUpdateInvestmentType.SetValidationRule(Me.cmbStockCode, ConditionValidationRule20)
        ConditionValidationRule21.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule21.ErrorText = "This value is not valid"
        Me.dvpCpnMtr.SetValidationRule(Me.cmbStockCode, ConditionValidationRule21)
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(51, 124)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(65, 16)
        Me.LabelControl4.TabIndex = 46
        Me.LabelControl4.Text = "fFund Code"
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(189, 121)
        Me.cmbFundCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(175, 22)
        ToolTipTitleItem11.Text = "fFund Code"
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = "fOption-1. Key in Fund Name or Fund Code and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Option-2. Click the ... for Fund L" &
    "ist."
        SuperToolTip11.Items.Add(ToolTipTitleItem11)
        SuperToolTip11.Items.Add(ToolTipItem11)
        Me.cmbFundCode.SuperTip = SuperToolTip11
        Me.cmbFundCode.TabIndex = 3
        ConditionValidationRule22.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule22.ErrorText = "This value is not valid"
        Me.dvpUpdateInvestmentType.SetValidationRule(Me.cmbFundCode, ConditionValidationRule22)
        ConditionValidationRule23.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule23.ErrorText = "This value is not valid"
        Me.dvpFXGain.SetValidationRule(Me.cmbFundCode, ConditionValidationRule23)
        ConditionValidationRule24.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule24.ErrorText = "This value is not valid"
        Me.dvpSplitFee.SetValidationRule(Me.cmbFundCode, ConditionValidationRule24)
        ConditionValidationRule25.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule25.ErrorText = "This value is not valid"
        Me.dvpCurrShadow.SetValidationRule(Me.cmbFundCode, ConditionValidationRule25)
        ConditionValidationRule26.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule26.ErrorText = "This value is not valid"
        Me.dvpCpnMtr.SetValidationRule(Me.cmbFundCode, ConditionValidationRule26)
        '
        'cboGenerateType
        '
        Me.cboGenerateType.Location = New System.Drawing.Point(189, 57)
        Me.cboGenerateType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboGenerateType.Name = "cboGenerateType"
        Me.cboGenerateType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cboGenerateType.Properties.Appearance.Options.UseBackColor = True
        Me.cboGenerateType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboGenerateType.Properties.Items.AddRange(New Object() {"Bond Coupon", "Bond Maturity", "Cash Maturity", "Split Fee (Service & GST)", "Transfer Realised FX Gains", "Currency Shadow Portfolio", "Upload Bond Security", "Distribution Equalisation Computation", "Update Investment Type", "Fund's Fees", "Generate Bloomberg Integration UFV", "Roll GL Code", "Upload Market Capital,PaidUp Capital & Dividend Yield", "ISS Holding Report", "Import Price and Exchg for UT Fund Deutsche", "Import Price and Exchg for UT Fund CIMB", "Import NorrotorNAV Into PriceSdf for UT Fund", "Import UOBKH Currency File Into CurrencySdf", "Import UOBKH Morning Star Files", "Upload Static and UTF Price From Morning Star Table", "Generate Margin Interest", "Import Security Holiday", "Generate Daily Scheduler Report"})
        Me.cboGenerateType.Size = New System.Drawing.Size(271, 22)
        ToolTipTitleItem12.Text = "fGenerate Type"
        ToolTipItem12.LeftIndent = 6
        ToolTipItem12.Text = "fPlease Select Generate Type."
        SuperToolTip12.Items.Add(ToolTipTitleItem12)
        SuperToolTip12.Items.Add(ToolTipItem12)
        Me.cboGenerateType.SuperTip = SuperToolTip12
        Me.cboGenerateType.TabIndex = 1
        ConditionValidationRule27.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule27.ErrorText = "This value is not valid"
        Me.dvpCshMat.SetValidationRule(Me.cboGenerateType, ConditionValidationRule27)
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(51, 60)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(88, 16)
        Me.LabelControl1.TabIndex = 38
        Me.LabelControl1.Text = "fGenerate Type"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.BtnMapFund)
        Me.PanelControl2.Controls.Add(Me.btnGenerate)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(2, 373)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(531, 74)
        Me.PanelControl2.TabIndex = 1
        '
        'BtnMapFund
        '
        Me.BtnMapFund.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnMapFund.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnMapFund.ImageOptions.Image = CType(ComponentResourceManager.GetObject("BtnMapFund.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnMapFund.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnMapFund.Location = New System.Drawing.Point(2, 2)
        Me.BtnMapFund.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnMapFund.Name = "BtnMapFund"
        Me.BtnMapFund.Size = New System.Drawing.Size(87, 70)
        Me.BtnMapFund.TabIndex = 53
        Me.BtnMapFund.Text = "BtnMapFund"
        '
        'btnGenerate
        '
        Me.btnGenerate.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnGenerate.ImageOptions.Image = CType(ComponentResourceManager.GetObject("btnGenerate.ImageOptions.Image"), System.Drawing.Image)
        Me.btnGenerate.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnGenerate.Location = New System.Drawing.Point(412, 2)
        Me.btnGenerate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnGenerate.Name = "btnGenerate"
        Me.btnGenerate.Size = New System.Drawing.Size(117, 70)
        Me.btnGenerate.TabIndex = 10
        Me.btnGenerate.Text = "Generate"
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.gcCshHolding)
        Me.PanelControl3.Controls.Add(Me.PanelControl4)
        Me.PanelControl3.Controls.Add(Me.PanelControl2)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl3.Location = New System.Drawing.Point(0, 482)
        Me.PanelControl3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(535, 449)
        Me.PanelControl3.TabIndex = 69
        '
        'gcCshHolding
        '
        Me.gcCshHolding.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcCshHolding.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcCshHolding.Location = New System.Drawing.Point(2, 92)
        Me.gcCshHolding.MainView = Me.gvCshHolding
        Me.gcCshHolding.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcCshHolding.Name = "gcCshHolding"
        Me.gcCshHolding.Size = New System.Drawing.Size(531, 281)
        Me.gcCshHolding.TabIndex = 4
        Me.gcCshHolding.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvCshHolding})
        '
        'gvCshHolding
        '
        Me.gvCshHolding.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcSelect, Me.gcHistoryDate, Me.gcMasterID, Me.gcFund, Me.gcPurchaseDate, Me.gcMaturityDate, Me.gcAccDate, Me.gcUnitFaceValue, Me.gcStockCode, Me.gcRate, Me.gcqCPCode, Me.gcBankAcc, Me.gcCostFC, Me.gcCostSC, Me.gcMarketValueFC, Me.gcAccInterest, Me.gcCshMstAccruedVal, Me.gcParcelID})
        Me.gvCshHolding.DetailHeight = 431
        Me.gvCshHolding.GridControl = Me.gcCshHolding
        Me.gvCshHolding.Name = "gvCshHolding"
        Me.gvCshHolding.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvCshHolding.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvCshHolding.OptionsSelection.MultiSelect = True
        Me.gvCshHolding.OptionsView.ShowGroupPanel = False
        '
        'gcSelect
        '
        Me.gcSelect.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcSelect.AppearanceHeader.Options.UseFont = True
        Me.gcSelect.AppearanceHeader.Options.UseTextOptions = True
        Me.gcSelect.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcSelect.Caption = "Select"
        Me.gcSelect.FieldName = "gcSelect"
        Me.gcSelect.MinWidth = 23
        Me.gcSelect.Name = "gcSelect"
        Me.gcSelect.Visible = True
        Me.gcSelect.VisibleIndex = 0
        Me.gcSelect.Width = 87
        '
        'gcHistoryDate
        '
        Me.gcHistoryDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcHistoryDate.AppearanceHeader.Options.UseFont = True
        Me.gcHistoryDate.AppearanceHeader.Options.UseTextOptions = True
        Me.gcHistoryDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcHistoryDate.Caption = "History Date"
        Me.gcHistoryDate.FieldName = "HistoryDate"
        Me.gcHistoryDate.MinWidth = 23
        Me.gcHistoryDate.Name = "gcHistoryDate"
        Me.gcHistoryDate.OptionsColumn.AllowEdit = False
        Me.gcHistoryDate.Visible = True
        Me.gcHistoryDate.VisibleIndex = 1
        Me.gcHistoryDate.Width = 87
        '
        'gcMasterID
        '
        Me.gcMasterID.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcMasterID.AppearanceHeader.Options.UseFont = True
        Me.gcMasterID.AppearanceHeader.Options.UseTextOptions = True
        Me.gcMasterID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcMasterID.Caption = "Master ID"
        Me.gcMasterID.FieldName = "qMasterID"
        Me.gcMasterID.MinWidth = 23
        Me.gcMasterID.Name = "gcMasterID"
        Me.gcMasterID.OptionsColumn.AllowEdit = False
        Me.gcMasterID.Visible = True
        Me.gcMasterID.VisibleIndex = 2
        Me.gcMasterID.Width = 87
        '
        'gcFund
        '
        Me.gcFund.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcFund.AppearanceHeader.Options.UseFont = True
        Me.gcFund.AppearanceHeader.Options.UseTextOptions = True
        Me.gcFund.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcFund.Caption = "Fund Code"
        Me.gcFund.FieldName = "qFundCode"
        Me.gcFund.MinWidth = 23
        Me.gcFund.Name = "gcFund"
        Me.gcFund.OptionsColumn.AllowEdit = False
        Me.gcFund.Visible = True
        Me.gcFund.VisibleIndex = 3
        Me.gcFund.Width = 87
        '
        'gcPurchaseDate
        '
        Me.gcPurchaseDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcPurchaseDate.AppearanceHeader.Options.UseFont = True
        Me.gcPurchaseDate.AppearanceHeader.Options.UseTextOptions = True
        Me.gcPurchaseDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcPurchaseDate.Caption = "Purchase Date"
        Me.gcPurchaseDate.FieldName = "PurchaseDate"
        Me.gcPurchaseDate.MinWidth = 23
        Me.gcPurchaseDate.Name = "gcPurchaseDate"
        Me.gcPurchaseDate.OptionsColumn.AllowEdit = False
        Me.gcPurchaseDate.Visible = True
        Me.gcPurchaseDate.VisibleIndex = 4
        Me.gcPurchaseDate.Width = 87
        '
        'gcMaturityDate
        '
        Me.gcMaturityDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcMaturityDate.AppearanceHeader.Options.UseFont = True
        Me.gcMaturityDate.AppearanceHeader.Options.UseTextOptions = True
        Me.gcMaturityDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcMaturityDate.Caption = "Maturity Date"
        Me.gcMaturityDate.FieldName = "MaturityDate"
        Me.gcMaturityDate.MinWidth = 23
        Me.gcMaturityDate.Name = "gcMaturityDate"
        Me.gcMaturityDate.OptionsColumn.AllowEdit = False
        Me.gcMaturityDate.Visible = True
        Me.gcMaturityDate.VisibleIndex = 5
        Me.gcMaturityDate.Width = 87
        '
        'gcAccDate
        '
        Me.gcAccDate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gcAccDate.AppearanceCell.Options.UseBackColor = True
        Me.gcAccDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcAccDate.AppearanceHeader.Options.UseFont = True
        Me.gcAccDate.AppearanceHeader.Options.UseTextOptions = True
        Me.gcAccDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcAccDate.Caption = "Account Date"
        Me.gcAccDate.FieldName = "gcAccDate"
        Me.gcAccDate.MinWidth = 23
        Me.gcAccDate.Name = "gcAccDate"
        Me.gcAccDate.Visible = True
        Me.gcAccDate.VisibleIndex = 6
        Me.gcAccDate.Width = 87
        '
        'gcUnitFaceValue
        '
        Me.gcUnitFaceValue.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcUnitFaceValue.AppearanceHeader.Options.UseFont = True
        Me.gcUnitFaceValue.AppearanceHeader.Options.UseTextOptions = True
        Me.gcUnitFaceValue.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcUnitFaceValue.Caption = "Principle"
        Me.gcUnitFaceValue.DisplayFormat.FormatString = "{0:n}"
        Me.gcUnitFaceValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcUnitFaceValue.FieldName = "UnitFaceValue"
        Me.gcUnitFaceValue.MinWidth = 23
        Me.gcUnitFaceValue.Name = "gcUnitFaceValue"
        Me.gcUnitFaceValue.OptionsColumn.AllowEdit = False
        Me.gcUnitFaceValue.Visible = True
        Me.gcUnitFaceValue.VisibleIndex = 7
        Me.gcUnitFaceValue.Width = 87
        '
        'gcStockCode
        '
        Me.gcStockCode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcStockCode.AppearanceHeader.Options.UseFont = True
        Me.gcStockCode.AppearanceHeader.Options.UseTextOptions = True
        Me.gcStockCode.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcStockCode.Caption = "Stock Code"
        Me.gcStockCode.FieldName = "qStockCode"
        Me.gcStockCode.MinWidth = 23
        Me.gcStockCode.Name = "gcStockCode"
        Me.gcStockCode.OptionsColumn.AllowEdit = False
        Me.gcStockCode.Visible = True
        Me.gcStockCode.VisibleIndex = 8
        Me.gcStockCode.Width = 87
        '
        'gcRate
        '
        Me.gcRate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcRate.AppearanceHeader.Options.UseFont = True
        Me.gcRate.AppearanceHeader.Options.UseTextOptions = True
        Me.gcRate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcRate.Caption = "Rate %"
        Me.gcRate.DisplayFormat.FormatString = "P10"
        Me.gcRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcRate.FieldName = "PurchaseYTM"
        Me.gcRate.MinWidth = 23
        Me.gcRate.Name = "gcRate"
        Me.gcRate.OptionsColumn.AllowEdit = False
        Me.gcRate.Visible = True
        Me.gcRate.VisibleIndex = 9
        Me.gcRate.Width = 87
        '
        'gcqCPCode
        '
        Me.gcqCPCode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcqCPCode.AppearanceHeader.Options.UseFont = True
        Me.gcqCPCode.AppearanceHeader.Options.UseTextOptions = True
        Me.gcqCPCode.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcqCPCode.Caption = "Financial Institution"
        Me.gcqCPCode.FieldName = "qCPCode"
        Me.gcqCPCode.MinWidth = 23
        Me.gcqCPCode.Name = "gcqCPCode"
        Me.gcqCPCode.OptionsColumn.AllowEdit = False
        Me.gcqCPCode.Visible = True
        Me.gcqCPCode.VisibleIndex = 10
        Me.gcqCPCode.Width = 87
        '
        'gcBankAcc
        '
        Me.gcBankAcc.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcBankAcc.AppearanceHeader.Options.UseFont = True
        Me.gcBankAcc.Caption = "Bank Account"
        Me.gcBankAcc.FieldName = "qBankAccNo"
        Me.gcBankAcc.MinWidth = 23
        Me.gcBankAcc.Name = "gcBankAcc"
        Me.gcBankAcc.Visible = True
        Me.gcBankAcc.VisibleIndex = 11
        Me.gcBankAcc.Width = 87
        '
        'gcCostFC
        '
        Me.gcCostFC.Caption = "Cost FC "
        Me.gcCostFC.FieldName = "CostFC"
        Me.gcCostFC.MinWidth = 23
        Me.gcCostFC.Name = "gcCostFC"
        Me.gcCostFC.Width = 87
        '
        'gcCostSC
        '
        Me.gcCostSC.Caption = "Cost SC"
        Me.gcCostSC.FieldName = "CostSC"
        Me.gcCostSC.MinWidth = 23
        Me.gcCostSC.Name = "gcCostSC"
        Me.gcCostSC.Width = 87
        '
        'gcMarketValueFC
        '
        Me.gcMarketValueFC.Caption = "Market Value FC "
        Me.gcMarketValueFC.FieldName = "MarketValueFC"
        Me.gcMarketValueFC.MinWidth = 23
        Me.gcMarketValueFC.Name = "gcMarketValueFC"
        Me.gcMarketValueFC.Width = 87
        '
        'gcAccInterest
        '
        Me.gcAccInterest.Caption = "Accrual Interest"
        Me.gcAccInterest.FieldName = "AccruedInterest"
        Me.gcAccInterest.MinWidth = 23
        Me.gcAccInterest.Name = "gcAccInterest"
        Me.gcAccInterest.Width = 87
        '
        'gcCshMstAccruedVal
        '
        Me.gcCshMstAccruedVal.Caption = "Cash Mst Accrued Valuation"
        Me.gcCshMstAccruedVal.FieldName = "CshMstAccruedValuation"
        Me.gcCshMstAccruedVal.MinWidth = 23
        Me.gcCshMstAccruedVal.Name = "gcCshMstAccruedVal"
        Me.gcCshMstAccruedVal.Width = 87
        '
        'gcParcelID
        '
        Me.gcParcelID.Caption = "Omnibus Group"
        Me.gcParcelID.FieldName = "ParcelID"
        Me.gcParcelID.MinWidth = 23
        Me.gcParcelID.Name = "gcParcelID"
        Me.gcParcelID.OptionsColumn.AllowEdit = False
        Me.gcParcelID.Width = 87
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.BtnRefreshCshHolding)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl4.Location = New System.Drawing.Point(2, 2)
        Me.PanelControl4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(531, 90)
        Me.PanelControl4.TabIndex = 3
        '
        'BtnRefreshCshHolding
        '
        Me.BtnRefreshCshHolding.ImageOptions.Image = My.Resources.Resources.Search
        Me.BtnRefreshCshHolding.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnRefreshCshHolding.Location = New System.Drawing.Point(6, 6)
        Me.BtnRefreshCshHolding.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnRefreshCshHolding.Name = "BtnRefreshCshHolding"
        Me.BtnRefreshCshHolding.Size = New System.Drawing.Size(219, 75)
        Me.BtnRefreshCshHolding.TabIndex = 73
        Me.BtnRefreshCshHolding.Text = "Retrieve Unmature Cash Record"
        '
        'LayoutViewCard2
        '
        Me.LayoutViewCard2.HeaderButtonsLocation = DevExpress.Utils.GroupElementLocation.AfterText
        Me.LayoutViewCard2.Name = "layoutViewTemplateCard"
        '
        'LayoutViewCard1
        '
        Me.LayoutViewCard1.HeaderButtonsLocation = DevExpress.Utils.GroupElementLocation.AfterText
        Me.LayoutViewCard1.Name = "LayoutViewCard1"
        '
        'UcRPAd_HocGeneration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.PanelControl3)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "UcRPAd_HocGeneration"
        Me.Size = New System.Drawing.Size(535, 842)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.cmbExportType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbInvtype.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnEditSelectFolder.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbPath.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMasterId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FendarenLookUpEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundGrpCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEnddate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEnddate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.pcPaymentType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcPaymentType.ResumeLayout(False)
        Me.pcPaymentType.PerformLayout()
        CType(Me.grpSplitDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSplitDetails.ResumeLayout(False)
        Me.grpSplitDetails.PerformLayout()
        CType(Me.dtpPaymentDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpPaymentDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPayment.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rgUTFlag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPaymentType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpStartdate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpStartdate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboStockCycle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboGenerateType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.dvpCpnMtr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpCshMat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpSplitFee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpCurrShadow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpFXGain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpBndSecurity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpDEComputation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpUpdateInvestmentType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpFee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.gcCshHolding, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvCshHolding, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.LayoutViewCard2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutViewCard1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpBloomIntUFV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpRollGL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpMarketCapNYield, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpISSHoldingReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpImpPriceExch4UT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpMarginInterest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpDailySchedulerReport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
