Partial Class UcRCBoCashPlacement
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the component designer
    'It can be modified using the component designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRCBoCashPlacement))
        Dim ButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.GvVeto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvLimitTenor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn28 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvBankBalance = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvCashAvailable = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvAdjustment = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvSettled = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcNonOmnibus = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnEmailPlacementSlip = New DevExpress.XtraEditors.SimpleButton()
        Me.btnUpload = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSettlement = New DevExpress.XtraEditors.SimpleButton()
        Me.btnInject = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNew = New DevExpress.XtraEditors.SimpleButton()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnBufferSetting = New DevExpress.XtraEditors.SimpleButton()
        Me.btnBatchUpload = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrintToExcel = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnRefreshLimit = New DevExpress.XtraEditors.SimpleButton()
        Me.btnBreachDetail = New DevExpress.XtraEditors.SimpleButton()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.chkInclude = New DevExpress.XtraEditors.CheckEdit()
        Me.btnLoadAll = New DevExpress.XtraEditors.SimpleButton()
        Me.txtBank = New DevExpress.XtraEditors.TextEdit()
        Me.chkSelectAll = New DevExpress.XtraEditors.CheckEdit()
        Me.txtBalance = New DevExpress.XtraEditors.TextEdit()
        Me.lblCurrency = New DevExpress.XtraEditors.LabelControl()
        Me.lblRounding = New DevExpress.XtraEditors.LabelControl()
        Me.CmbCurrency = New FendarenControls.FendarenLookUpEdit()
        Me.lblFund = New DevExpress.XtraEditors.LabelControl()
        Me.lblBalanceOptions = New DevExpress.XtraEditors.LabelControl()
        Me.cmbTrustee = New FendarenControls.FendarenLookUpEdit()
        Me.lblPaymentEntity = New DevExpress.XtraEditors.LabelControl()
        Me.CmbFI = New FendarenControls.FendarenLookUpEdit()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblFI = New DevExpress.XtraEditors.LabelControl()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.grdCshTrn = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvSelection = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvRoll = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvFund = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvPrinciple = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvInterest = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvInjectionWithdrawal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvTotalPlacement = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.GvTenor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvInterestDue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvPlacementType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvFinancialInstitution = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvDatePlaced = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvMaturityDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvFIDealer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvBankAcc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTxtBankAcc = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GvAccruedValuation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvPaymentEntity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvRemark = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvProposeDeal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn26 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn27 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn30 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn33 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn29 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn34 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn36 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn37 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvMasterID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvLimitThreshold = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvLimitRuleMax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvTempTranID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvBuffer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvBufferPercentage = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvBufferAbsolute = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.GcNonOmnibus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GcNonOmnibus.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.chkInclude.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBank.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSelectAll.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBalance.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTrustee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbFI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.grdCshTrn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTxtBankAcc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GvVeto
        '
        Me.GvVeto.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GvVeto.AppearanceHeader.Options.UseFont = True
        Me.GvVeto.Caption = "Veto"
        Me.GvVeto.FieldName = "Veto"
        Me.GvVeto.MinWidth = 75
        Me.GvVeto.Name = "GvVeto"
        Me.GvVeto.OptionsColumn.AllowEdit = False
        Me.GvVeto.Visible = True
        Me.GvVeto.VisibleIndex = 26
        Me.GvVeto.Width = 100
        '
        'GvLimitTenor
        '
        Me.GvLimitTenor.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvLimitTenor.AppearanceHeader.Options.UseFont = True
        Me.GvLimitTenor.Caption = "GvLimitTenor"
        Me.GvLimitTenor.FieldName = "LimitTenor"
        Me.GvLimitTenor.Name = "GvLimitTenor"
        Me.GvLimitTenor.OptionsColumn.AllowEdit = False
        Me.GvLimitTenor.Visible = True
        Me.GvLimitTenor.VisibleIndex = 29
        '
        'GridColumn28
        '
        Me.GridColumn28.Caption = "GridColumn28"
        Me.GridColumn28.FieldName = "Breach"
        Me.GridColumn28.Name = "GridColumn28"
        '
        'GvBankBalance
        '
        Me.GvBankBalance.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvBankBalance.AppearanceHeader.Options.UseFont = True
        Me.GvBankBalance.Caption = "GvBankBalance"
        Me.GvBankBalance.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvBankBalance.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvBankBalance.FieldName = "CashLeft"
        Me.GvBankBalance.MinWidth = 100
        Me.GvBankBalance.Name = "GvBankBalance"
        Me.GvBankBalance.OptionsColumn.AllowEdit = False
        Me.GvBankBalance.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvBankBalance.Visible = True
        Me.GvBankBalance.VisibleIndex = 11
        Me.GvBankBalance.Width = 100
        '
        'GvCashAvailable
        '
        Me.GvCashAvailable.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvCashAvailable.AppearanceHeader.Options.UseFont = True
        Me.GvCashAvailable.Caption = "GvCashAvailable"
        Me.GvCashAvailable.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvCashAvailable.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvCashAvailable.FieldName = "TotalCashAvailable"
        Me.GvCashAvailable.MinWidth = 100
        Me.GvCashAvailable.Name = "GvCashAvailable"
        Me.GvCashAvailable.OptionsColumn.AllowEdit = False
        Me.GvCashAvailable.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvCashAvailable.Visible = True
        Me.GvCashAvailable.VisibleIndex = 10
        Me.GvCashAvailable.Width = 100
        '
        'GvAdjustment
        '
        Me.GvAdjustment.AppearanceCell.BackColor = System.Drawing.Color.LightYellow
        Me.GvAdjustment.AppearanceCell.Options.UseBackColor = True
        Me.GvAdjustment.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvAdjustment.AppearanceHeader.Options.UseFont = True
        Me.GvAdjustment.Caption = "GvAdjustment"
        Me.GvAdjustment.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvAdjustment.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvAdjustment.FieldName = "TranIncomeAdj"
        Me.GvAdjustment.MinWidth = 75
        Me.GvAdjustment.Name = "GvAdjustment"
        Me.GvAdjustment.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvAdjustment.Visible = True
        Me.GvAdjustment.VisibleIndex = 7
        '
        'GvSettled
        '
        Me.GvSettled.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvSettled.AppearanceHeader.Options.UseFont = True
        Me.GvSettled.Caption = "GvSettled"
        Me.GvSettled.FieldName = "Settled"
        Me.GvSettled.MinWidth = 60
        Me.GvSettled.Name = "GvSettled"
        Me.GvSettled.OptionsColumn.AllowEdit = False
        Me.GvSettled.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvSettled.Visible = True
        Me.GvSettled.VisibleIndex = 2
        Me.GvSettled.Width = 60
        '
        'GcNonOmnibus
        '
        Me.GcNonOmnibus.Controls.Add(Me.PanelControl1)
        Me.GcNonOmnibus.Dock = System.Windows.Forms.DockStyle.Top
        Me.GcNonOmnibus.Location = New System.Drawing.Point(0, 0)
        Me.GcNonOmnibus.Margin = New System.Windows.Forms.Padding(2)
        Me.GcNonOmnibus.Name = "GcNonOmnibus"
        Me.GcNonOmnibus.Size = New System.Drawing.Size(1200, 172)
        Me.GcNonOmnibus.TabIndex = 16
        Me.GcNonOmnibus.Text = "GcNonOmnibus"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.Panel2)
        Me.PanelControl1.Controls.Add(Me.Panel4)
        Me.PanelControl1.Controls.Add(Me.PanelControl3)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(2, 23)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1196, 147)
        Me.PanelControl1.TabIndex = 67
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnEmailPlacementSlip)
        Me.Panel2.Controls.Add(Me.btnUpload)
        Me.Panel2.Controls.Add(Me.btnSettlement)
        Me.Panel2.Controls.Add(Me.btnInject)
        Me.Panel2.Controls.Add(Me.btnNew)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(495, 75)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(701, 72)
        Me.Panel2.TabIndex = 69
        '
        'btnEmailPlacementSlip
        '
        Me.btnEmailPlacementSlip.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnEmailPlacementSlip.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnEmailPlacementSlip.ImageOptions.Image = CType(resources.GetObject("btnEmailPlacementSlip.ImageOptions.Image"), System.Drawing.Image)
        Me.btnEmailPlacementSlip.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnEmailPlacementSlip.Location = New System.Drawing.Point(201, 0)
        Me.btnEmailPlacementSlip.Name = "btnEmailPlacementSlip"
        Me.btnEmailPlacementSlip.Size = New System.Drawing.Size(100, 72)
        Me.btnEmailPlacementSlip.TabIndex = 69
        Me.btnEmailPlacementSlip.Text = "btnEmailPlacementSlip"
        Me.btnEmailPlacementSlip.ToolTip = "Send transactions to server"
        Me.btnEmailPlacementSlip.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'btnUpload
        '
        Me.btnUpload.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnUpload.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnUpload.ImageOptions.Image = CType(resources.GetObject("btnUpload.ImageOptions.Image"), System.Drawing.Image)
        Me.btnUpload.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnUpload.Location = New System.Drawing.Point(301, 0)
        Me.btnUpload.Name = "btnUpload"
        Me.btnUpload.Size = New System.Drawing.Size(100, 72)
        Me.btnUpload.TabIndex = 3
        Me.btnUpload.Text = "btnUpload"
        Me.btnUpload.ToolTip = "Send transactions to server"
        Me.btnUpload.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'btnSettlement
        '
        Me.btnSettlement.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSettlement.ImageOptions.Image = CType(resources.GetObject("btnSettlement.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSettlement.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnSettlement.Location = New System.Drawing.Point(401, 0)
        Me.btnSettlement.Name = "btnSettlement"
        Me.btnSettlement.Size = New System.Drawing.Size(100, 72)
        Me.btnSettlement.TabIndex = 8
        Me.btnSettlement.Text = "btnSettlement"
        '
        'btnInject
        '
        Me.btnInject.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnInject.ImageOptions.Image = CType(resources.GetObject("btnInject.ImageOptions.Image"), System.Drawing.Image)
        Me.btnInject.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnInject.Location = New System.Drawing.Point(501, 0)
        Me.btnInject.Name = "btnInject"
        Me.btnInject.Size = New System.Drawing.Size(100, 72)
        Me.btnInject.TabIndex = 67
        Me.btnInject.Text = "btnInject"
        Me.btnInject.Visible = False
        '
        'btnNew
        '
        Me.btnNew.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnNew.ImageOptions.Image = CType(resources.GetObject("btnNew.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNew.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnNew.Location = New System.Drawing.Point(601, 0)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(100, 72)
        Me.btnNew.TabIndex = 66
        Me.btnNew.Text = "btnNew"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.btnBufferSetting)
        Me.Panel4.Controls.Add(Me.btnBatchUpload)
        Me.Panel4.Controls.Add(Me.btnPrintToExcel)
        Me.Panel4.Controls.Add(Me.BtnRefreshLimit)
        Me.Panel4.Controls.Add(Me.btnBreachDetail)
        Me.Panel4.Controls.Add(Me.btnRefresh)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(495, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(701, 75)
        Me.Panel4.TabIndex = 70
        '
        'btnBufferSetting
        '
        Me.btnBufferSetting.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnBufferSetting.ImageOptions.Image = CType(resources.GetObject("btnBufferSetting.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBufferSetting.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnBufferSetting.Location = New System.Drawing.Point(101, 0)
        Me.btnBufferSetting.Name = "btnBufferSetting"
        Me.btnBufferSetting.Size = New System.Drawing.Size(100, 75)
        Me.btnBufferSetting.TabIndex = 74
        Me.btnBufferSetting.Text = "btnBufferSetting"
        '
        'btnBatchUpload
        '
        Me.btnBatchUpload.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnBatchUpload.ImageOptions.Image = CType(resources.GetObject("btnBatchUpload.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBatchUpload.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnBatchUpload.Location = New System.Drawing.Point(201, 0)
        Me.btnBatchUpload.Name = "btnBatchUpload"
        Me.btnBatchUpload.Size = New System.Drawing.Size(100, 75)
        Me.btnBatchUpload.TabIndex = 71
        Me.btnBatchUpload.Text = "btnBatchUpload"
        '
        'btnPrintToExcel
        '
        Me.btnPrintToExcel.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnPrintToExcel.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPrintToExcel.ImageOptions.Image = CType(resources.GetObject("btnPrintToExcel.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPrintToExcel.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnPrintToExcel.Location = New System.Drawing.Point(301, 0)
        Me.btnPrintToExcel.Name = "btnPrintToExcel"
        Me.btnPrintToExcel.Size = New System.Drawing.Size(100, 75)
        Me.btnPrintToExcel.TabIndex = 70
        Me.btnPrintToExcel.Text = "btnPrintToExcel"
        Me.btnPrintToExcel.ToolTip = "Send transactions to server"
        Me.btnPrintToExcel.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'BtnRefreshLimit
        '
        Me.BtnRefreshLimit.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnRefreshLimit.ImageOptions.Image = CType(resources.GetObject("BtnRefreshLimit.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRefreshLimit.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnRefreshLimit.Location = New System.Drawing.Point(401, 0)
        Me.BtnRefreshLimit.Name = "BtnRefreshLimit"
        Me.BtnRefreshLimit.Size = New System.Drawing.Size(100, 75)
        Me.BtnRefreshLimit.TabIndex = 72
        Me.BtnRefreshLimit.Text = "Refresh Limit"
        '
        'btnBreachDetail
        '
        Me.btnBreachDetail.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnBreachDetail.ImageOptions.Image = CType(resources.GetObject("btnBreachDetail.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBreachDetail.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnBreachDetail.Location = New System.Drawing.Point(501, 0)
        Me.btnBreachDetail.Name = "btnBreachDetail"
        Me.btnBreachDetail.Size = New System.Drawing.Size(100, 75)
        Me.btnBreachDetail.TabIndex = 69
        Me.btnBreachDetail.Text = "btnBreachDetail"
        '
        'btnRefresh
        '
        Me.btnRefresh.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnRefresh.ImageOptions.Image = CType(resources.GetObject("btnRefresh.ImageOptions.Image"), System.Drawing.Image)
        Me.btnRefresh.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnRefresh.Location = New System.Drawing.Point(601, 0)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(100, 75)
        Me.btnRefresh.TabIndex = 68
        Me.btnRefresh.Text = "btnRefresh"
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.chkInclude)
        Me.PanelControl3.Controls.Add(Me.btnLoadAll)
        Me.PanelControl3.Controls.Add(Me.txtBank)
        Me.PanelControl3.Controls.Add(Me.chkSelectAll)
        Me.PanelControl3.Controls.Add(Me.txtBalance)
        Me.PanelControl3.Controls.Add(Me.lblCurrency)
        Me.PanelControl3.Controls.Add(Me.lblRounding)
        Me.PanelControl3.Controls.Add(Me.CmbCurrency)
        Me.PanelControl3.Controls.Add(Me.lblFund)
        Me.PanelControl3.Controls.Add(Me.lblBalanceOptions)
        Me.PanelControl3.Controls.Add(Me.cmbTrustee)
        Me.PanelControl3.Controls.Add(Me.lblPaymentEntity)
        Me.PanelControl3.Controls.Add(Me.CmbFI)
        Me.PanelControl3.Controls.Add(Me.cmbFundCode)
        Me.PanelControl3.Controls.Add(Me.lblFI)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Margin = New System.Windows.Forms.Padding(2)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(495, 147)
        Me.PanelControl3.TabIndex = 66
        '
        'chkInclude
        '
        Me.chkInclude.Location = New System.Drawing.Point(361, 100)
        Me.chkInclude.Name = "chkInclude"
        Me.chkInclude.Properties.Caption = "chkInclude"
        Me.chkInclude.Size = New System.Drawing.Size(104, 18)
        Me.chkInclude.TabIndex = 75
        Me.chkInclude.ToolTip = "chkInclude"
        Me.chkInclude.Visible = False
        '
        'btnLoadAll
        '
        Me.btnLoadAll.Appearance.Options.UseTextOptions = True
        Me.btnLoadAll.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btnLoadAll.ImageOptions.Image = CType(resources.GetObject("btnLoadAll.ImageOptions.Image"), System.Drawing.Image)
        Me.btnLoadAll.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnLoadAll.Location = New System.Drawing.Point(334, 13)
        Me.btnLoadAll.Name = "btnLoadAll"
        Me.btnLoadAll.Size = New System.Drawing.Size(100, 65)
        Me.btnLoadAll.TabIndex = 69
        Me.btnLoadAll.Text = "btnLoadAll"
        '
        'txtBank
        '
        Me.txtBank.Location = New System.Drawing.Point(269, 100)
        Me.txtBank.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtBank.Name = "txtBank"
        Me.txtBank.Size = New System.Drawing.Size(86, 20)
        Me.txtBank.TabIndex = 76
        Me.txtBank.Visible = False
        '
        'chkSelectAll
        '
        Me.chkSelectAll.Location = New System.Drawing.Point(45, 126)
        Me.chkSelectAll.Name = "chkSelectAll"
        Me.chkSelectAll.Properties.Caption = "chkSelectAll"
        Me.chkSelectAll.Size = New System.Drawing.Size(75, 18)
        Me.chkSelectAll.TabIndex = 66
        Me.chkSelectAll.ToolTip = "Checked to select all of the transaction show in the grid to settle"
        '
        'txtBalance
        '
        Me.txtBalance.Location = New System.Drawing.Point(178, 100)
        Me.txtBalance.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtBalance.Name = "txtBalance"
        Me.txtBalance.Size = New System.Drawing.Size(86, 20)
        Me.txtBalance.TabIndex = 74
        Me.txtBalance.Visible = False
        '
        'lblCurrency
        '
        Me.lblCurrency.Location = New System.Drawing.Point(63, 79)
        Me.lblCurrency.Name = "lblCurrency"
        Me.lblCurrency.Size = New System.Drawing.Size(54, 13)
        Me.lblCurrency.TabIndex = 79
        Me.lblCurrency.Text = "lblCurrency"
        '
        'lblRounding
        '
        Me.lblRounding.Appearance.Image = CType(resources.GetObject("lblRounding.Appearance.Image"), System.Drawing.Image)
        Me.lblRounding.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblRounding.Appearance.Options.UseImage = True
        Me.lblRounding.Appearance.Options.UseImageAlign = True
        Me.lblRounding.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblRounding.Location = New System.Drawing.Point(122, 124)
        Me.lblRounding.Margin = New System.Windows.Forms.Padding(2)
        Me.lblRounding.Name = "lblRounding"
        Me.lblRounding.Size = New System.Drawing.Size(76, 20)
        Me.lblRounding.TabIndex = 67
        Me.lblRounding.Text = "lblRounding"
        '
        'CmbCurrency
        '
        Me.CmbCurrency.Location = New System.Drawing.Point(178, 76)
        Me.CmbCurrency.Name = "CmbCurrency"
        Me.CmbCurrency.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.CmbCurrency.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem1.Text = "Financial Institution"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click to view Financial Institution."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.CmbCurrency.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, ButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.CmbCurrency.Properties.DropDownRows = 8
        Me.CmbCurrency.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbCurrency.Properties.HotTrackItems = False
        Me.CmbCurrency.Properties.NullText = ""
        Me.CmbCurrency.Properties.PopupWidth = 350
        Me.CmbCurrency.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbCurrency.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbCurrency.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCurrency.Size = New System.Drawing.Size(150, 20)
        Me.CmbCurrency.TabIndex = 78
        '
        'lblFund
        '
        Me.lblFund.Location = New System.Drawing.Point(63, 16)
        Me.lblFund.Name = "lblFund"
        Me.lblFund.Size = New System.Drawing.Size(34, 13)
        Me.lblFund.TabIndex = 1
        Me.lblFund.Text = "lblFund"
        '
        'lblBalanceOptions
        '
        Me.lblBalanceOptions.Location = New System.Drawing.Point(63, 103)
        Me.lblBalanceOptions.Name = "lblBalanceOptions"
        Me.lblBalanceOptions.Size = New System.Drawing.Size(84, 13)
        Me.lblBalanceOptions.TabIndex = 73
        Me.lblBalanceOptions.Text = "lblBalanceOptions"
        Me.lblBalanceOptions.Visible = False
        '
        'cmbTrustee
        '
        Me.cmbTrustee.Location = New System.Drawing.Point(178, 55)
        Me.cmbTrustee.Name = "cmbTrustee"
        Me.cmbTrustee.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmbTrustee.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem2.Text = "Financial Institution"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Click to view Financial Institution."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.cmbTrustee.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, ButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip2, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbTrustee.Properties.DropDownRows = 8
        Me.cmbTrustee.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbTrustee.Properties.HotTrackItems = False
        Me.cmbTrustee.Properties.NullText = ""
        Me.cmbTrustee.Properties.PopupWidth = 350
        Me.cmbTrustee.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbTrustee.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbTrustee.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbTrustee.Size = New System.Drawing.Size(150, 20)
        Me.cmbTrustee.TabIndex = 70
        '
        'lblPaymentEntity
        '
        Me.lblPaymentEntity.Location = New System.Drawing.Point(63, 57)
        Me.lblPaymentEntity.Name = "lblPaymentEntity"
        Me.lblPaymentEntity.Size = New System.Drawing.Size(80, 13)
        Me.lblPaymentEntity.TabIndex = 71
        Me.lblPaymentEntity.Text = "lblPaymentEntity"
        '
        'CmbFI
        '
        Me.CmbFI.Location = New System.Drawing.Point(178, 34)
        Me.CmbFI.Name = "CmbFI"
        Me.CmbFI.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.CmbFI.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem3.Text = "Financial Institution"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Click to view Financial Institution."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.CmbFI.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, ButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip3, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.CmbFI.Properties.DropDownRows = 8
        Me.CmbFI.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbFI.Properties.HotTrackItems = False
        Me.CmbFI.Properties.NullText = ""
        Me.CmbFI.Properties.PopupWidth = 350
        Me.CmbFI.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbFI.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbFI.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbFI.Size = New System.Drawing.Size(150, 20)
        Me.CmbFI.TabIndex = 61
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(178, 13)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem4.Text = "Fund Code"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Click to view Fund Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, ButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip4, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.PopupWidth = 350
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem5.Text = "Fund Code"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Please Key in Fund Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.cmbFundCode.SuperTip = SuperToolTip5
        Me.cmbFundCode.TabIndex = 2
        '
        'lblFI
        '
        Me.lblFI.Location = New System.Drawing.Point(63, 36)
        Me.lblFI.Name = "lblFI"
        Me.lblFI.Size = New System.Drawing.Size(20, 13)
        Me.lblFI.TabIndex = 62
        Me.lblFI.Text = "lblFI"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.grdCshTrn)
        Me.Panel1.Controls.Add(Me.GcNonOmnibus)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1200, 650)
        Me.Panel1.TabIndex = 17
        '
        'grdCshTrn
        '
        Me.grdCshTrn.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdCshTrn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdCshTrn.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(2)
        Me.grdCshTrn.Location = New System.Drawing.Point(0, 172)
        Me.grdCshTrn.MainView = Me.GridView1
        Me.grdCshTrn.Margin = New System.Windows.Forms.Padding(2)
        Me.grdCshTrn.Name = "grdCshTrn"
        Me.grdCshTrn.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTxtBankAcc, Me.RepositoryItemCalcEdit1, Me.RepositoryItemDateEdit1})
        Me.grdCshTrn.Size = New System.Drawing.Size(1200, 478)
        Me.grdCshTrn.TabIndex = 18
        Me.grdCshTrn.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1, Me.GridView3})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvSelection, Me.GvRoll, Me.GvSettled, Me.GvFund, Me.GvCurrency, Me.GvPrinciple, Me.GvInterest, Me.GvAdjustment, Me.GvInjectionWithdrawal, Me.GvTotalPlacement, Me.GvCashAvailable, Me.GvBankBalance, Me.GvRate, Me.GvTenor, Me.GvInterestDue, Me.GvPlacementType, Me.GvFinancialInstitution, Me.GvDatePlaced, Me.GvMaturityDate, Me.GvFIDealer, Me.GvBankAcc, Me.GvAccruedValuation, Me.GvPaymentEntity, Me.GvRemark, Me.GvVeto, Me.GvProposeDeal, Me.GridColumn17, Me.GridColumn18, Me.GridColumn22, Me.GridColumn26, Me.GridColumn27, Me.GridColumn30, Me.GridColumn33, Me.GridColumn24, Me.GridColumn28, Me.GridColumn29, Me.GridColumn34, Me.GridColumn36, Me.GridColumn37, Me.GvMasterID, Me.GvLimitTenor, Me.GvLimitThreshold, Me.GvLimitRuleMax, Me.GvTempTranID, Me.GvBuffer, Me.gvBufferPercentage, Me.gvBufferAbsolute})
        GridFormatRule1.ApplyToRow = True
        GridFormatRule1.Column = Me.GvVeto
        GridFormatRule1.ColumnApplyTo = Me.GvVeto
        GridFormatRule1.Description = Nothing
        GridFormatRule1.Name = "Veto"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.LightGray
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.NotEqual
        FormatConditionRuleValue1.Value1 = "True"
        GridFormatRule1.Rule = FormatConditionRuleValue1
        Me.GridView1.FormatRules.Add(GridFormatRule1)
        Me.GridView1.GridControl = Me.grdCshTrn
        Me.GridView1.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsDetail.SmartDetailExpandButtonMode = DevExpress.XtraGrid.Views.Grid.DetailExpandButtonMode.CheckDefaultDetail
        Me.GridView1.OptionsView.BestFitMaxRowCount = 1
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GvFinancialInstitution, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GvFund, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.GridView1.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        '
        'GvSelection
        '
        Me.GvSelection.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvSelection.AppearanceHeader.Options.UseFont = True
        Me.GvSelection.Caption = "GvSelection"
        Me.GvSelection.FieldName = "Selection"
        Me.GvSelection.ImageOptions.Image = CType(resources.GetObject("GvSelection.ImageOptions.Image"), System.Drawing.Image)
        Me.GvSelection.MaxWidth = 85
        Me.GvSelection.MinWidth = 85
        Me.GvSelection.Name = "GvSelection"
        Me.GvSelection.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvSelection.OptionsFilter.AllowAutoFilter = False
        Me.GvSelection.OptionsFilter.AllowFilter = False
        Me.GvSelection.OptionsFilter.ImmediateUpdateAutoFilter = False
        Me.GvSelection.Visible = True
        Me.GvSelection.VisibleIndex = 0
        Me.GvSelection.Width = 85
        '
        'GvRoll
        '
        Me.GvRoll.AppearanceCell.Options.UseTextOptions = True
        Me.GvRoll.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GvRoll.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvRoll.AppearanceHeader.Options.UseFont = True
        Me.GvRoll.Caption = "GvRoll"
        Me.GvRoll.FieldName = "CshRollOverFlag"
        Me.GvRoll.MinWidth = 90
        Me.GvRoll.Name = "GvRoll"
        Me.GvRoll.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvRoll.Visible = True
        Me.GvRoll.VisibleIndex = 1
        Me.GvRoll.Width = 90
        '
        'GvFund
        '
        Me.GvFund.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvFund.AppearanceHeader.Options.UseFont = True
        Me.GvFund.Caption = "GvFund"
        Me.GvFund.FieldName = "qFundCode"
        Me.GvFund.MinWidth = 100
        Me.GvFund.Name = "GvFund"
        Me.GvFund.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GvFund.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        Me.GvFund.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "qFundCode", "Count = {0:n0}")})
        Me.GvFund.Visible = True
        Me.GvFund.VisibleIndex = 3
        Me.GvFund.Width = 150
        '
        'GvCurrency
        '
        Me.GvCurrency.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvCurrency.AppearanceHeader.Options.UseFont = True
        Me.GvCurrency.Caption = "GvCurrency"
        Me.GvCurrency.FieldName = "SettCurrency"
        Me.GvCurrency.Name = "GvCurrency"
        Me.GvCurrency.OptionsColumn.AllowEdit = False
        Me.GvCurrency.OptionsColumn.ReadOnly = True
        Me.GvCurrency.Visible = True
        Me.GvCurrency.VisibleIndex = 4
        '
        'GvPrinciple
        '
        Me.GvPrinciple.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvPrinciple.AppearanceHeader.Options.UseFont = True
        Me.GvPrinciple.Caption = "GvPrinciple"
        Me.GvPrinciple.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvPrinciple.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvPrinciple.FieldName = "UnitFaceValue"
        Me.GvPrinciple.MinWidth = 80
        Me.GvPrinciple.Name = "GvPrinciple"
        Me.GvPrinciple.OptionsColumn.AllowEdit = False
        Me.GvPrinciple.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvPrinciple.Visible = True
        Me.GvPrinciple.VisibleIndex = 5
        Me.GvPrinciple.Width = 80
        '
        'GvInterest
        '
        Me.GvInterest.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvInterest.AppearanceHeader.Options.UseFont = True
        Me.GvInterest.Caption = "GvInterest"
        Me.GvInterest.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvInterest.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvInterest.FieldName = "TranIncome"
        Me.GvInterest.MinWidth = 60
        Me.GvInterest.Name = "GvInterest"
        Me.GvInterest.OptionsColumn.AllowEdit = False
        Me.GvInterest.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvInterest.Visible = True
        Me.GvInterest.VisibleIndex = 6
        Me.GvInterest.Width = 60
        '
        'GvInjectionWithdrawal
        '
        Me.GvInjectionWithdrawal.AppearanceCell.BackColor = System.Drawing.Color.LightYellow
        Me.GvInjectionWithdrawal.AppearanceCell.Options.UseBackColor = True
        Me.GvInjectionWithdrawal.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvInjectionWithdrawal.AppearanceHeader.Options.UseFont = True
        Me.GvInjectionWithdrawal.Caption = "GvInjectionWithdrawal"
        Me.GvInjectionWithdrawal.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvInjectionWithdrawal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvInjectionWithdrawal.FieldName = "Injection"
        Me.GvInjectionWithdrawal.MinWidth = 120
        Me.GvInjectionWithdrawal.Name = "GvInjectionWithdrawal"
        Me.GvInjectionWithdrawal.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvInjectionWithdrawal.Visible = True
        Me.GvInjectionWithdrawal.VisibleIndex = 8
        Me.GvInjectionWithdrawal.Width = 120
        '
        'GvTotalPlacement
        '
        Me.GvTotalPlacement.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvTotalPlacement.AppearanceHeader.Options.UseFont = True
        Me.GvTotalPlacement.Caption = "GvTotalPlacement"
        Me.GvTotalPlacement.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvTotalPlacement.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvTotalPlacement.FieldName = "Total"
        Me.GvTotalPlacement.MinWidth = 150
        Me.GvTotalPlacement.Name = "GvTotalPlacement"
        Me.GvTotalPlacement.OptionsColumn.AllowEdit = False
        Me.GvTotalPlacement.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvTotalPlacement.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Total", "Total = {0:C2}")})
        Me.GvTotalPlacement.Visible = True
        Me.GvTotalPlacement.VisibleIndex = 9
        Me.GvTotalPlacement.Width = 150
        '
        'GvRate
        '
        Me.GvRate.AppearanceCell.BackColor = System.Drawing.Color.LightYellow
        Me.GvRate.AppearanceCell.Options.UseBackColor = True
        Me.GvRate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvRate.AppearanceHeader.Options.UseFont = True
        Me.GvRate.Caption = "GvRate"
        Me.GvRate.ColumnEdit = Me.RepositoryItemCalcEdit1
        Me.GvRate.DisplayFormat.FormatString = "#,######0.000000;(#,######0.000000);-"
        Me.GvRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvRate.FieldName = "Rate"
        Me.GvRate.MinWidth = 60
        Me.GvRate.Name = "GvRate"
        Me.GvRate.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvRate.Visible = True
        Me.GvRate.VisibleIndex = 14
        Me.GvRate.Width = 60
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'GvTenor
        '
        Me.GvTenor.AppearanceCell.BackColor = System.Drawing.Color.LightYellow
        Me.GvTenor.AppearanceCell.Options.UseBackColor = True
        Me.GvTenor.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvTenor.AppearanceHeader.Options.UseFont = True
        Me.GvTenor.Caption = "GvTenor"
        Me.GvTenor.FieldName = "Tenure"
        Me.GvTenor.MinWidth = 75
        Me.GvTenor.Name = "GvTenor"
        Me.GvTenor.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvTenor.Visible = True
        Me.GvTenor.VisibleIndex = 15
        '
        'GvInterestDue
        '
        Me.GvInterestDue.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvInterestDue.AppearanceHeader.Options.UseFont = True
        Me.GvInterestDue.Caption = "GvInterestDue"
        Me.GvInterestDue.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvInterestDue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvInterestDue.FieldName = "InterestDue"
        Me.GvInterestDue.Name = "GvInterestDue"
        Me.GvInterestDue.OptionsColumn.AllowEdit = False
        Me.GvInterestDue.Visible = True
        Me.GvInterestDue.VisibleIndex = 16
        '
        'GvPlacementType
        '
        Me.GvPlacementType.AppearanceCell.BackColor = System.Drawing.Color.LightYellow
        Me.GvPlacementType.AppearanceCell.Options.UseBackColor = True
        Me.GvPlacementType.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvPlacementType.AppearanceHeader.Options.UseFont = True
        Me.GvPlacementType.Caption = "GvPlacementType"
        Me.GvPlacementType.FieldName = "CashType"
        Me.GvPlacementType.MinWidth = 100
        Me.GvPlacementType.Name = "GvPlacementType"
        Me.GvPlacementType.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvPlacementType.Visible = True
        Me.GvPlacementType.VisibleIndex = 17
        Me.GvPlacementType.Width = 100
        '
        'GvFinancialInstitution
        '
        Me.GvFinancialInstitution.AppearanceCell.BackColor = System.Drawing.Color.LightYellow
        Me.GvFinancialInstitution.AppearanceCell.Options.UseBackColor = True
        Me.GvFinancialInstitution.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvFinancialInstitution.AppearanceHeader.Options.UseFont = True
        Me.GvFinancialInstitution.Caption = "GvFinancialInstitution"
        Me.GvFinancialInstitution.FieldName = "qCPCode"
        Me.GvFinancialInstitution.FieldNameSortGroup = "qCPCode"
        Me.GvFinancialInstitution.MinWidth = 120
        Me.GvFinancialInstitution.Name = "GvFinancialInstitution"
        Me.GvFinancialInstitution.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GvFinancialInstitution.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        Me.GvFinancialInstitution.Visible = True
        Me.GvFinancialInstitution.VisibleIndex = 18
        Me.GvFinancialInstitution.Width = 120
        '
        'GvDatePlaced
        '
        Me.GvDatePlaced.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvDatePlaced.AppearanceCell.Options.UseBackColor = True
        Me.GvDatePlaced.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvDatePlaced.AppearanceHeader.Options.UseFont = True
        Me.GvDatePlaced.Caption = "GvDatePlaced"
        Me.GvDatePlaced.FieldName = "DatePlaced"
        Me.GvDatePlaced.MinWidth = 75
        Me.GvDatePlaced.Name = "GvDatePlaced"
        Me.GvDatePlaced.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvDatePlaced.Visible = True
        Me.GvDatePlaced.VisibleIndex = 22
        '
        'GvMaturityDate
        '
        Me.GvMaturityDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvMaturityDate.AppearanceHeader.Options.UseFont = True
        Me.GvMaturityDate.Caption = "GvMaturityDate"
        Me.GvMaturityDate.FieldName = "Maturity"
        Me.GvMaturityDate.MinWidth = 75
        Me.GvMaturityDate.Name = "GvMaturityDate"
        Me.GvMaturityDate.OptionsColumn.AllowEdit = False
        Me.GvMaturityDate.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvMaturityDate.Visible = True
        Me.GvMaturityDate.VisibleIndex = 23
        '
        'GvFIDealer
        '
        Me.GvFIDealer.AppearanceCell.BackColor = System.Drawing.Color.LightYellow
        Me.GvFIDealer.AppearanceCell.Options.UseBackColor = True
        Me.GvFIDealer.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvFIDealer.AppearanceHeader.Options.UseFont = True
        Me.GvFIDealer.Caption = "GvFIDealer"
        Me.GvFIDealer.FieldName = "FIDealer"
        Me.GvFIDealer.MinWidth = 75
        Me.GvFIDealer.Name = "GvFIDealer"
        Me.GvFIDealer.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvFIDealer.Visible = True
        Me.GvFIDealer.VisibleIndex = 19
        '
        'GvBankAcc
        '
        Me.GvBankAcc.AppearanceCell.BackColor = System.Drawing.Color.LightYellow
        Me.GvBankAcc.AppearanceCell.Options.UseBackColor = True
        Me.GvBankAcc.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvBankAcc.AppearanceHeader.Options.UseFont = True
        Me.GvBankAcc.Caption = "GvBankAcc"
        Me.GvBankAcc.ColumnEdit = Me.RepositoryItemTxtBankAcc
        Me.GvBankAcc.FieldName = "qBankAccNo"
        Me.GvBankAcc.Name = "GvBankAcc"
        Me.GvBankAcc.Visible = True
        Me.GvBankAcc.VisibleIndex = 20
        '
        'RepositoryItemTxtBankAcc
        '
        Me.RepositoryItemTxtBankAcc.AutoHeight = False
        Me.RepositoryItemTxtBankAcc.Name = "RepositoryItemTxtBankAcc"
        '
        'GvAccruedValuation
        '
        Me.GvAccruedValuation.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvAccruedValuation.AppearanceCell.Options.UseBackColor = True
        Me.GvAccruedValuation.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GvAccruedValuation.AppearanceHeader.Options.UseFont = True
        Me.GvAccruedValuation.Caption = "GvAccruedValuation"
        Me.GvAccruedValuation.FieldName = "FoCshAccruedValuation"
        Me.GvAccruedValuation.Name = "GvAccruedValuation"
        Me.GvAccruedValuation.Visible = True
        Me.GvAccruedValuation.VisibleIndex = 21
        '
        'GvPaymentEntity
        '
        Me.GvPaymentEntity.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvPaymentEntity.AppearanceHeader.Options.UseFont = True
        Me.GvPaymentEntity.Caption = "GvPaymentEntity"
        Me.GvPaymentEntity.FieldName = "PaymentEntity"
        Me.GvPaymentEntity.Name = "GvPaymentEntity"
        Me.GvPaymentEntity.Visible = True
        Me.GvPaymentEntity.VisibleIndex = 24
        '
        'GvRemark
        '
        Me.GvRemark.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvRemark.AppearanceHeader.Options.UseFont = True
        Me.GvRemark.Caption = "GvRemark"
        Me.GvRemark.FieldName = "Remarks"
        Me.GvRemark.MinWidth = 100
        Me.GvRemark.Name = "GvRemark"
        Me.GvRemark.Visible = True
        Me.GvRemark.VisibleIndex = 25
        Me.GvRemark.Width = 100
        '
        'GvProposeDeal
        '
        Me.GvProposeDeal.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvProposeDeal.AppearanceHeader.Options.UseFont = True
        Me.GvProposeDeal.Caption = "GvProposeDeal"
        Me.GvProposeDeal.FieldName = "ProposeDealFlag"
        Me.GvProposeDeal.Name = "GvProposeDeal"
        Me.GvProposeDeal.OptionsColumn.AllowEdit = False
        Me.GvProposeDeal.OptionsColumn.ReadOnly = True
        Me.GvProposeDeal.Visible = True
        Me.GvProposeDeal.VisibleIndex = 27
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "GridColumn17"
        Me.GridColumn17.FieldName = "qEventTrxID"
        Me.GridColumn17.Name = "GridColumn17"
        '
        'GridColumn18
        '
        Me.GridColumn18.Caption = "GridColumn18"
        Me.GridColumn18.FieldName = "qStockCode"
        Me.GridColumn18.Name = "GridColumn18"
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "GridColumn22"
        Me.GridColumn22.FieldName = "qTrnCode"
        Me.GridColumn22.Name = "GridColumn22"
        '
        'GridColumn26
        '
        Me.GridColumn26.Caption = "GridColumn26"
        Me.GridColumn26.FieldName = "ExchgRateSF"
        Me.GridColumn26.Name = "GridColumn26"
        '
        'GridColumn27
        '
        Me.GridColumn27.Caption = "GridColumn27"
        Me.GridColumn27.FieldName = "CustodianCode"
        Me.GridColumn27.Name = "GridColumn27"
        '
        'GridColumn30
        '
        Me.GridColumn30.Caption = "GridColumn30"
        Me.GridColumn30.FieldName = "CustodianFeeFC"
        Me.GridColumn30.Name = "GridColumn30"
        '
        'GridColumn33
        '
        Me.GridColumn33.Caption = "GridColumn33"
        Me.GridColumn33.FieldName = "Placed"
        Me.GridColumn33.Name = "GridColumn33"
        '
        'GridColumn24
        '
        Me.GridColumn24.Caption = "GridColumn24"
        Me.GridColumn24.FieldName = "New"
        Me.GridColumn24.Name = "GridColumn24"
        '
        'GridColumn29
        '
        Me.GridColumn29.Caption = "GridColumn29"
        Me.GridColumn29.FieldName = "Approved"
        Me.GridColumn29.Name = "GridColumn29"
        '
        'GridColumn34
        '
        Me.GridColumn34.Caption = "GridColumn34"
        Me.GridColumn34.FieldName = "Notes"
        Me.GridColumn34.Name = "GridColumn34"
        '
        'GridColumn36
        '
        Me.GridColumn36.Caption = "GridColumn36"
        Me.GridColumn36.FieldName = "qIssuerCode"
        Me.GridColumn36.Name = "GridColumn36"
        '
        'GridColumn37
        '
        Me.GridColumn37.Caption = "GridColumn37"
        Me.GridColumn37.FieldName = "qIssuerGrpCode"
        Me.GridColumn37.Name = "GridColumn37"
        '
        'GvMasterID
        '
        Me.GvMasterID.Caption = "GvMasterID"
        Me.GvMasterID.FieldName = "qMasterID"
        Me.GvMasterID.Name = "GvMasterID"
        '
        'GvLimitThreshold
        '
        Me.GvLimitThreshold.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvLimitThreshold.AppearanceHeader.Options.UseFont = True
        Me.GvLimitThreshold.Caption = "GvLimitThreshold"
        Me.GvLimitThreshold.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvLimitThreshold.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvLimitThreshold.FieldName = "LimitThreshold"
        Me.GvLimitThreshold.Name = "GvLimitThreshold"
        Me.GvLimitThreshold.OptionsColumn.AllowEdit = False
        Me.GvLimitThreshold.Visible = True
        Me.GvLimitThreshold.VisibleIndex = 28
        '
        'GvLimitRuleMax
        '
        Me.GvLimitRuleMax.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvLimitRuleMax.AppearanceHeader.Options.UseFont = True
        Me.GvLimitRuleMax.Caption = "GvLimitRuleMax"
        Me.GvLimitRuleMax.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvLimitRuleMax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvLimitRuleMax.FieldName = "LimitRuleMax"
        Me.GvLimitRuleMax.Name = "GvLimitRuleMax"
        Me.GvLimitRuleMax.OptionsColumn.AllowEdit = False
        Me.GvLimitRuleMax.Visible = True
        Me.GvLimitRuleMax.VisibleIndex = 13
        '
        'GvTempTranID
        '
        Me.GvTempTranID.Caption = "GvTempTranID"
        Me.GvTempTranID.FieldName = "TempTranID"
        Me.GvTempTranID.Name = "GvTempTranID"
        Me.GvTempTranID.OptionsColumn.AllowEdit = False
        '
        'GvBuffer
        '
        Me.GvBuffer.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GvBuffer.AppearanceHeader.Options.UseFont = True
        Me.GvBuffer.Caption = "GvBuffer"
        Me.GvBuffer.DisplayFormat.FormatString = "N2"
        Me.GvBuffer.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvBuffer.FieldName = "Buffer"
        Me.GvBuffer.Name = "GvBuffer"
        Me.GvBuffer.OptionsColumn.AllowEdit = False
        Me.GvBuffer.Visible = True
        Me.GvBuffer.VisibleIndex = 12
        Me.GvBuffer.Width = 64
        '
        'gvBufferPercentage
        '
        Me.gvBufferPercentage.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvBufferPercentage.AppearanceHeader.Options.UseFont = True
        Me.gvBufferPercentage.Caption = "BufferPercentage"
        Me.gvBufferPercentage.FieldName = "BufferPercentage"
        Me.gvBufferPercentage.Name = "gvBufferPercentage"
        Me.gvBufferPercentage.Visible = True
        Me.gvBufferPercentage.VisibleIndex = 30
        Me.gvBufferPercentage.Width = 64
        '
        'gvBufferAbsolute
        '
        Me.gvBufferAbsolute.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvBufferAbsolute.AppearanceHeader.Options.UseFont = True
        Me.gvBufferAbsolute.Caption = "BufferAbsolute"
        Me.gvBufferAbsolute.FieldName = "BufferAbsolute"
        Me.gvBufferAbsolute.Name = "gvBufferAbsolute"
        Me.gvBufferAbsolute.Visible = True
        Me.gvBufferAbsolute.VisibleIndex = 31
        Me.gvBufferAbsolute.Width = 64
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        '
        'GridView3
        '
        Me.GridView3.Appearance.Row.BackColor = System.Drawing.Color.PeachPuff
        Me.GridView3.Appearance.Row.Options.UseBackColor = True
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn14, Me.GridColumn15, Me.GridColumn16})
        Me.GridView3.GridControl = Me.grdCshTrn
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsView.ShowGroupPanel = False
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "Fund"
        Me.GridColumn14.FieldName = "qFundCode"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 0
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "TB Date"
        Me.GridColumn15.FieldName = "TBDate"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 1
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "Total Cash Available"
        Me.GridColumn16.FieldName = "TotalCashAvailable"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 2
        '
        'UcRCBoCashPlacement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel1)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "UcRCBoCashPlacement"
        Me.Size = New System.Drawing.Size(1200, 650)
        CType(Me.GcNonOmnibus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GcNonOmnibus.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.chkInclude.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBank.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSelectAll.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBalance.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTrustee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbFI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.grdCshTrn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTxtBankAcc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
