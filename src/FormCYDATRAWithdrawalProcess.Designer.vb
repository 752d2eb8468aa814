Partial Class FormCYDATRAWithdrawalProcess
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormCYDATRAWithdrawalProcess))
        Me.DockManager1 = New DevExpress.XtraBars.Docking.DockManager(Me.components)
        Me.DockPanel1 = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel1_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.ceSelectGF = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.btnGenFee = New DevExpress.XtraEditors.SimpleButton()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.btnReport = New DevExpress.XtraEditors.SimpleButton()
        Me.btnReject = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.btnApprove = New DevExpress.XtraEditors.SimpleButton()
        Me.ceSelectAll = New DevExpress.XtraEditors.CheckEdit()
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraScrollableControl2 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbPayCurr = New FendarenControls.FendarenLookUpEdit()
        Me.cmbSettCurr = New FendarenControls.FendarenLookUpEdit()
        Me.lblPayCurr = New DevExpress.XtraEditors.LabelControl()
        Me.ceUSDCharges = New DevExpress.XtraEditors.CalcEdit()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbCounterParty = New FendarenControls.FendarenLookUpEdit()
        Me.teFRXGain = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.ceBankRate = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.ceMYRCharges = New DevExpress.XtraEditors.CalcEdit()
        Me.ceClientRate = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.btnUploadWithdrawal = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.ceCounterRate = New DevExpress.XtraEditors.CalcEdit()
        Me.XtraTabPage4 = New DevExpress.XtraTab.XtraTabPage()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.btnUpdate = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.gcCapital = New DevExpress.XtraGrid.GridControl()
        Me.gvCapital = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvSelect = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.gvqFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvFundName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvNotificationDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvSoldOff = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvqTempTrnID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvqBatchID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvSettCurr = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvPureGrossAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvExpMngFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvMngFeeTax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvExpCustFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvCustFeeTax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvExpPerformanceFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvPerfFeeTax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvExpMaintenanceFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvExpWrapFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvWrapFeeTax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvGrossAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvExpBankCharges = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvPayCurr = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvExpBankChargesMYR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvHandlingChargesMYR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvSSTAmountMYR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvNetAmountMYR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvPaymentMode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvChequeNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvChequeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvRemark = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvReportDateOne = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DockPanel1.SuspendLayout()
        Me.DockPanel1_Container.SuspendLayout()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.ceSelectGF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.ceSelectAll.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage3.SuspendLayout()
        Me.XtraScrollableControl2.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.cmbPayCurr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSettCurr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceUSDCharges.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCounterParty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teFRXGain.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceBankRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceMYRCharges.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceClientRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceCounterRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage4.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.gcCapital, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvCapital, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DockManager1
        '
        Me.DockManager1.Form = Me
        Me.DockManager1.RootPanels.AddRange(New DevExpress.XtraBars.Docking.DockPanel() {Me.DockPanel1})
        Me.DockManager1.TopZIndexControls.AddRange(New String() {"DevExpress.XtraBars.BarDockControl", "DevExpress.XtraBars.StandaloneBarDockControl", "System.Windows.Forms.StatusBar", "System.Windows.Forms.MenuStrip", "System.Windows.Forms.StatusStrip", "DevExpress.XtraBars.Ribbon.RibbonStatusBar", "DevExpress.XtraBars.Ribbon.RibbonControl", "DevExpress.XtraBars.Navigation.OfficeNavigationBar", "DevExpress.XtraBars.Navigation.TileNavPane", "DevExpress.XtraBars.TabFormControl", "DevExpress.XtraBars.FluentDesignSystem.FluentDesignFormControl", "DevExpress.XtraBars.ToolbarForm.ToolbarFormControl"})
        '
        'DockPanel1
        '
        Me.DockPanel1.Controls.Add(Me.DockPanel1_Container)
        Me.DockPanel1.Dock = DevExpress.XtraBars.Docking.DockingStyle.Left
        Me.DockPanel1.ID = New System.Guid("24b3c1e9-9668-46c8-9385-7cc171b1bb93")
        Me.DockPanel1.Location = New System.Drawing.Point(0, 0)
        Me.DockPanel1.Name = "DockPanel1"
        Me.DockPanel1.Options.ShowCloseButton = False
        Me.DockPanel1.OriginalSize = New System.Drawing.Size(424, 200)
        Me.DockPanel1.Size = New System.Drawing.Size(424, 632)
        Me.DockPanel1.Text = "DockPanel1"
        '
        'DockPanel1_Container
        '
        Me.DockPanel1_Container.Controls.Add(Me.XtraTabControl1)
        Me.DockPanel1_Container.Location = New System.Drawing.Point(3, 46)
        Me.DockPanel1_Container.Name = "DockPanel1_Container"
        Me.DockPanel1_Container.Size = New System.Drawing.Size(417, 583)
        Me.DockPanel1_Container.TabIndex = 0
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(417, 583)
        Me.XtraTabControl1.TabIndex = 87
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2, Me.XtraTabPage3, Me.XtraTabPage4})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.XtraTabPage1.Appearance.Header.Options.UseFont = True
        Me.XtraTabPage1.Appearance.Header.Options.UseTextOptions = True
        Me.XtraTabPage1.Appearance.Header.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.XtraTabPage1.Controls.Add(Me.ceSelectGF)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl5)
        Me.XtraTabPage1.Controls.Add(Me.btnGenFee)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(415, 560)
        Me.XtraTabPage1.Text = "Generate Fees"
        '
        'ceSelectGF
        '
        Me.ceSelectGF.Location = New System.Drawing.Point(70, 96)
        Me.ceSelectGF.Name = "ceSelectGF"
        Me.ceSelectGF.Properties.Caption = "Select All"
        Me.ceSelectGF.Size = New System.Drawing.Size(75, 18)
        Me.ceSelectGF.TabIndex = 16
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(33, 76)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(244, 13)
        Me.LabelControl5.TabIndex = 11
        Me.LabelControl5.Text = "Click to generate fee based on Stock Sold Off Date"
        '
        'btnGenFee
        '
        Me.btnGenFee.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnGenFee.ImageOptions.Image = CType(resources.GetObject("btnGenFee.ImageOptions.Image"), System.Drawing.Image)
        Me.btnGenFee.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnGenFee.Location = New System.Drawing.Point(70, 127)
        Me.btnGenFee.Name = "btnGenFee"
        Me.btnGenFee.Size = New System.Drawing.Size(183, 68)
        Me.btnGenFee.TabIndex = 9
        Me.btnGenFee.Text = "btnGenFee"
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.XtraTabPage2.Appearance.Header.Options.UseFont = True
        Me.XtraTabPage2.Appearance.Header.Options.UseTextOptions = True
        Me.XtraTabPage2.Appearance.Header.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.XtraTabPage2.Controls.Add(Me.XtraScrollableControl1)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(415, 560)
        Me.XtraTabPage2.TabPageWidth = 70
        Me.XtraTabPage2.Text = "Checker"
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl8)
        Me.XtraScrollableControl1.Controls.Add(Me.btnReport)
        Me.XtraScrollableControl1.Controls.Add(Me.btnReject)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl9)
        Me.XtraScrollableControl1.Controls.Add(Me.btnApprove)
        Me.XtraScrollableControl1.Controls.Add(Me.ceSelectAll)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(415, 560)
        Me.XtraScrollableControl1.TabIndex = 85
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(75, 279)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(142, 13)
        Me.LabelControl8.TabIndex = 20
        Me.LabelControl8.Text = "Click to generate excel report"
        Me.LabelControl8.Visible = False
        '
        'btnReport
        '
        Me.btnReport.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnReport.ImageOptions.Image = CType(resources.GetObject("btnReport.ImageOptions.Image"), System.Drawing.Image)
        Me.btnReport.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnReport.Location = New System.Drawing.Point(87, 298)
        Me.btnReport.Name = "btnReport"
        Me.btnReport.Size = New System.Drawing.Size(116, 60)
        Me.btnReport.TabIndex = 19
        Me.btnReport.Text = "btnReport"
        '
        'btnReject
        '
        Me.btnReject.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnReject.ImageOptions.Image = CType(resources.GetObject("btnReject.ImageOptions.Image"), System.Drawing.Image)
        Me.btnReject.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnReject.Location = New System.Drawing.Point(87, 172)
        Me.btnReject.Name = "btnReject"
        Me.btnReject.Size = New System.Drawing.Size(145, 75)
        Me.btnReject.TabIndex = 18
        Me.btnReject.Text = "Reject"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(8, 26)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(302, 13)
        Me.LabelControl9.TabIndex = 17
        Me.LabelControl9.Text = "Please select the request before click Approve / Reject button."
        '
        'btnApprove
        '
        Me.btnApprove.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnApprove.ImageOptions.Image = CType(resources.GetObject("btnApprove.ImageOptions.Image"), System.Drawing.Image)
        Me.btnApprove.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnApprove.Location = New System.Drawing.Point(87, 91)
        Me.btnApprove.Name = "btnApprove"
        Me.btnApprove.Size = New System.Drawing.Size(145, 75)
        Me.btnApprove.TabIndex = 16
        Me.btnApprove.Text = "Approve"
        '
        'ceSelectAll
        '
        Me.ceSelectAll.Location = New System.Drawing.Point(87, 58)
        Me.ceSelectAll.Name = "ceSelectAll"
        Me.ceSelectAll.Properties.Caption = "Select All"
        Me.ceSelectAll.Size = New System.Drawing.Size(75, 18)
        Me.ceSelectAll.TabIndex = 15
        '
        'XtraTabPage3
        '
        Me.XtraTabPage3.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.XtraTabPage3.Appearance.Header.Options.UseFont = True
        Me.XtraTabPage3.Appearance.Header.Options.UseTextOptions = True
        Me.XtraTabPage3.Appearance.Header.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.XtraTabPage3.Controls.Add(Me.XtraScrollableControl2)
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.Size = New System.Drawing.Size(415, 560)
        Me.XtraTabPage3.Text = "Upload Final Result"
        '
        'XtraScrollableControl2
        '
        Me.XtraScrollableControl2.Controls.Add(Me.GroupControl1)
        Me.XtraScrollableControl2.Controls.Add(Me.ceUSDCharges)
        Me.XtraScrollableControl2.Controls.Add(Me.btnRefresh)
        Me.XtraScrollableControl2.Controls.Add(Me.cmbCounterParty)
        Me.XtraScrollableControl2.Controls.Add(Me.teFRXGain)
        Me.XtraScrollableControl2.Controls.Add(Me.LabelControl13)
        Me.XtraScrollableControl2.Controls.Add(Me.LabelControl2)
        Me.XtraScrollableControl2.Controls.Add(Me.cmbFundCode)
        Me.XtraScrollableControl2.Controls.Add(Me.LabelControl3)
        Me.XtraScrollableControl2.Controls.Add(Me.LblFundCode)
        Me.XtraScrollableControl2.Controls.Add(Me.ceBankRate)
        Me.XtraScrollableControl2.Controls.Add(Me.LabelControl1)
        Me.XtraScrollableControl2.Controls.Add(Me.ceMYRCharges)
        Me.XtraScrollableControl2.Controls.Add(Me.ceClientRate)
        Me.XtraScrollableControl2.Controls.Add(Me.LabelControl7)
        Me.XtraScrollableControl2.Controls.Add(Me.btnUploadWithdrawal)
        Me.XtraScrollableControl2.Controls.Add(Me.LabelControl4)
        Me.XtraScrollableControl2.Controls.Add(Me.LabelControl6)
        Me.XtraScrollableControl2.Controls.Add(Me.ceCounterRate)
        Me.XtraScrollableControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl2.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        Me.XtraScrollableControl2.Size = New System.Drawing.Size(415, 560)
        Me.XtraScrollableControl2.TabIndex = 91
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.LabelControl14)
        Me.GroupControl1.Controls.Add(Me.cmbPayCurr)
        Me.GroupControl1.Controls.Add(Me.cmbSettCurr)
        Me.GroupControl1.Controls.Add(Me.lblPayCurr)
        Me.GroupControl1.Location = New System.Drawing.Point(19, 12)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(308, 81)
        Me.GroupControl1.TabIndex = 93
        Me.GroupControl1.Text = "Filter"
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(17, 34)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(82, 13)
        Me.LabelControl14.TabIndex = 91
        Me.LabelControl14.Text = "Settle Currency :"
        '
        'cmbPayCurr
        '
        Me.cmbPayCurr.Location = New System.Drawing.Point(183, 56)
        Me.cmbPayCurr.Name = "cmbPayCurr"
        Me.cmbPayCurr.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmbPayCurr.Properties.Appearance.Options.UseBackColor = True
        Me.cmbPayCurr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbPayCurr.Properties.DropDownRows = 8
        Me.cmbPayCurr.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbPayCurr.Properties.HotTrackItems = False
        Me.cmbPayCurr.Properties.NullText = ""
        Me.cmbPayCurr.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbPayCurr.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbPayCurr.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbPayCurr.Size = New System.Drawing.Size(111, 20)
        Me.cmbPayCurr.TabIndex = 90
        '
        'cmbSettCurr
        '
        Me.cmbSettCurr.Location = New System.Drawing.Point(183, 32)
        Me.cmbSettCurr.Name = "cmbSettCurr"
        Me.cmbSettCurr.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmbSettCurr.Properties.Appearance.Options.UseBackColor = True
        Me.cmbSettCurr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbSettCurr.Properties.DropDownRows = 8
        Me.cmbSettCurr.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbSettCurr.Properties.HotTrackItems = False
        Me.cmbSettCurr.Properties.NullText = ""
        Me.cmbSettCurr.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbSettCurr.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbSettCurr.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbSettCurr.Size = New System.Drawing.Size(111, 20)
        Me.cmbSettCurr.TabIndex = 92
        '
        'lblPayCurr
        '
        Me.lblPayCurr.Location = New System.Drawing.Point(17, 58)
        Me.lblPayCurr.Name = "lblPayCurr"
        Me.lblPayCurr.Size = New System.Drawing.Size(96, 13)
        Me.lblPayCurr.TabIndex = 89
        Me.lblPayCurr.Text = "Payment Currency :"
        '
        'ceUSDCharges
        '
        Me.ceUSDCharges.Location = New System.Drawing.Point(202, 189)
        Me.ceUSDCharges.Name = "ceUSDCharges"
        Me.ceUSDCharges.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ceUSDCharges.Properties.Appearance.Options.UseBackColor = True
        Me.ceUSDCharges.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ceUSDCharges.Properties.DisplayFormat.FormatString = "N2"
        Me.ceUSDCharges.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ceUSDCharges.Properties.EditFormat.FormatString = "N2"
        Me.ceUSDCharges.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ceUSDCharges.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.ceUSDCharges.Size = New System.Drawing.Size(111, 20)
        Me.ceUSDCharges.TabIndex = 5
        '
        'btnRefresh
        '
        Me.btnRefresh.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnRefresh.ImageOptions.Image = CType(resources.GetObject("btnRefresh.ImageOptions.Image"), System.Drawing.Image)
        Me.btnRefresh.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnRefresh.Location = New System.Drawing.Point(226, 114)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(100, 60)
        Me.btnRefresh.TabIndex = 8
        Me.btnRefresh.Text = "btnRefresh"
        '
        'cmbCounterParty
        '
        Me.cmbCounterParty.Location = New System.Drawing.Point(202, 294)
        Me.cmbCounterParty.Name = "cmbCounterParty"
        Me.cmbCounterParty.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCounterParty.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCounterParty.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbCounterParty.Properties.DropDownRows = 8
        Me.cmbCounterParty.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbCounterParty.Properties.HotTrackItems = False
        Me.cmbCounterParty.Properties.NullText = ""
        Me.cmbCounterParty.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCounterParty.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbCounterParty.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCounterParty.Size = New System.Drawing.Size(111, 20)
        Me.cmbCounterParty.TabIndex = 87
        '
        'teFRXGain
        '
        Me.teFRXGain.Enabled = False
        Me.teFRXGain.Location = New System.Drawing.Point(202, 238)
        Me.teFRXGain.Name = "teFRXGain"
        Me.teFRXGain.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.teFRXGain.Properties.Appearance.Options.UseBackColor = True
        Me.teFRXGain.Properties.Appearance.Options.UseTextOptions = True
        Me.teFRXGain.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.teFRXGain.Properties.DisplayFormat.FormatString = "N2"
        Me.teFRXGain.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.teFRXGain.Properties.EditFormat.FormatString = "N2"
        Me.teFRXGain.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.teFRXGain.Properties.Mask.EditMask = "N2"
        Me.teFRXGain.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.teFRXGain.Size = New System.Drawing.Size(111, 20)
        Me.teFRXGain.TabIndex = 83
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(99, 297)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(72, 13)
        Me.LabelControl13.TabIndex = 88
        Me.LabelControl13.Text = "Counter Party:"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(19, 136)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(76, 13)
        Me.LabelControl2.TabIndex = 1
        Me.LabelControl2.Text = "Treasury Rate :"
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(202, 259)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(111, 20)
        Me.cmbFundCode.TabIndex = 85
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(19, 192)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(178, 13)
        Me.LabelControl3.TabIndex = 2
        Me.LabelControl3.Text = "Bank Charges (Exchange Currency) :"
        '
        'LblFundCode
        '
        Me.LblFundCode.Location = New System.Drawing.Point(60, 262)
        Me.LblFundCode.Name = "LblFundCode"
        Me.LblFundCode.Size = New System.Drawing.Size(112, 13)
        Me.LblFundCode.TabIndex = 86
        Me.LblFundCode.Text = "Beneficiary Fund Code:"
        '
        'ceBankRate
        '
        Me.ceBankRate.Location = New System.Drawing.Point(110, 134)
        Me.ceBankRate.Name = "ceBankRate"
        Me.ceBankRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ceBankRate.Properties.Appearance.Options.UseBackColor = True
        Me.ceBankRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ceBankRate.Properties.DisplayFormat.FormatString = "N12"
        Me.ceBankRate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ceBankRate.Properties.EditFormat.FormatString = "N12"
        Me.ceBankRate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ceBankRate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.ceBankRate.Size = New System.Drawing.Size(111, 20)
        Me.ceBankRate.TabIndex = 4
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(19, 115)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(72, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Counter Rate :"
        '
        'ceMYRCharges
        '
        Me.ceMYRCharges.Location = New System.Drawing.Point(202, 209)
        Me.ceMYRCharges.Name = "ceMYRCharges"
        Me.ceMYRCharges.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ceMYRCharges.Properties.Appearance.Options.UseBackColor = True
        Me.ceMYRCharges.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ceMYRCharges.Properties.DisplayFormat.FormatString = "N2"
        Me.ceMYRCharges.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ceMYRCharges.Properties.EditFormat.FormatString = "N2"
        Me.ceMYRCharges.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ceMYRCharges.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.ceMYRCharges.Size = New System.Drawing.Size(111, 20)
        Me.ceMYRCharges.TabIndex = 6
        '
        'ceClientRate
        '
        Me.ceClientRate.Location = New System.Drawing.Point(110, 155)
        Me.ceClientRate.Name = "ceClientRate"
        Me.ceClientRate.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.ceClientRate.Properties.Appearance.Options.UseBackColor = True
        Me.ceClientRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ceClientRate.Properties.DisplayFormat.FormatString = "N12"
        Me.ceClientRate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ceClientRate.Properties.EditFormat.FormatString = "N12"
        Me.ceClientRate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ceClientRate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.ceClientRate.Size = New System.Drawing.Size(111, 20)
        Me.ceClientRate.TabIndex = 5
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(19, 157)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl7.TabIndex = 84
        Me.LabelControl7.Text = "Client Rate :"
        '
        'btnUploadWithdrawal
        '
        Me.btnUploadWithdrawal.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnUploadWithdrawal.ImageOptions.Image = CType(resources.GetObject("btnUploadWithdrawal.ImageOptions.Image"), System.Drawing.Image)
        Me.btnUploadWithdrawal.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnUploadWithdrawal.Location = New System.Drawing.Point(110, 332)
        Me.btnUploadWithdrawal.Name = "btnUploadWithdrawal"
        Me.btnUploadWithdrawal.Size = New System.Drawing.Size(147, 72)
        Me.btnUploadWithdrawal.TabIndex = 10
        Me.btnUploadWithdrawal.Text = "btnUploadWithdrawal"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(19, 212)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(170, 13)
        Me.LabelControl4.TabIndex = 3
        Me.LabelControl4.Text = "Bank Charges (Payment Currency):"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(19, 241)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(153, 13)
        Me.LabelControl6.TabIndex = 82
        Me.LabelControl6.Text = "Forex GnL (Payment Currency):"
        '
        'ceCounterRate
        '
        Me.ceCounterRate.Location = New System.Drawing.Point(110, 113)
        Me.ceCounterRate.Name = "ceCounterRate"
        Me.ceCounterRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ceCounterRate.Properties.Appearance.Options.UseBackColor = True
        Me.ceCounterRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ceCounterRate.Properties.DisplayFormat.FormatString = "N12"
        Me.ceCounterRate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ceCounterRate.Properties.EditFormat.FormatString = "N12"
        Me.ceCounterRate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ceCounterRate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.ceCounterRate.Size = New System.Drawing.Size(111, 20)
        Me.ceCounterRate.TabIndex = 3
        '
        'XtraTabPage4
        '
        Me.XtraTabPage4.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.XtraTabPage4.Appearance.Header.Options.UseFont = True
        Me.XtraTabPage4.Appearance.Header.Options.UseTextOptions = True
        Me.XtraTabPage4.Appearance.Header.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.XtraTabPage4.Controls.Add(Me.LabelControl12)
        Me.XtraTabPage4.Controls.Add(Me.LabelControl11)
        Me.XtraTabPage4.Controls.Add(Me.LabelControl10)
        Me.XtraTabPage4.Controls.Add(Me.btnUpdate)
        Me.XtraTabPage4.Name = "XtraTabPage4"
        Me.XtraTabPage4.Size = New System.Drawing.Size(415, 560)
        Me.XtraTabPage4.Text = "Edit Mode"
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(61, 98)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(235, 13)
        Me.LabelControl12.TabIndex = 21
        Me.LabelControl12.Text = "Cheque Date and Payment Reference Date only."
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(61, 76)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(221, 13)
        Me.LabelControl11.TabIndex = 20
        Me.LabelControl11.Text = "Please note that, can update ChequeNumber,"
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(61, 51)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(201, 13)
        Me.LabelControl10.TabIndex = 19
        Me.LabelControl10.Text = "Click Update button to update the details:"
        '
        'btnUpdate
        '
        Me.btnUpdate.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnUpdate.ImageOptions.Image = CType(resources.GetObject("btnUpdate.ImageOptions.Image"), System.Drawing.Image)
        Me.btnUpdate.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnUpdate.Location = New System.Drawing.Point(106, 153)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(116, 60)
        Me.btnUpdate.TabIndex = 18
        Me.btnUpdate.Text = "Update"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.gcCapital)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(424, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(636, 632)
        Me.PanelControl1.TabIndex = 1
        '
        'gcCapital
        '
        Me.gcCapital.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcCapital.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.gcCapital.Location = New System.Drawing.Point(2, 2)
        Me.gcCapital.MainView = Me.gvCapital
        Me.gcCapital.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.gcCapital.Name = "gcCapital"
        Me.gcCapital.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1, Me.RepositoryItemCheckEdit2})
        Me.gcCapital.Size = New System.Drawing.Size(632, 628)
        Me.gcCapital.TabIndex = 45
        Me.gcCapital.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvCapital})
        '
        'gvCapital
        '
        Me.gvCapital.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvSelect, Me.gvqFundCode, Me.gvFundName, Me.gvType, Me.gvNotificationDate, Me.gvSoldOff, Me.gvqTempTrnID, Me.gvqBatchID, Me.gvSettCurr, Me.gvPureGrossAmount, Me.gvExpMngFee, Me.gvMngFeeTax, Me.gvExpCustFee, Me.gvCustFeeTax, Me.gvExpPerformanceFee, Me.gvPerfFeeTax, Me.gvExpMaintenanceFee, Me.gvExpWrapFee, Me.gvWrapFeeTax, Me.gvGrossAmount, Me.gvExpBankCharges, Me.gvAmount, Me.gvPayCurr, Me.gvExpBankChargesMYR, Me.gvHandlingChargesMYR, Me.gvSSTAmountMYR, Me.gvNetAmountMYR, Me.gvPaymentMode, Me.gvChequeNo, Me.gvChequeDate, Me.gvRemark, Me.gvReportDateOne})
        Me.gvCapital.DetailHeight = 284
        Me.gvCapital.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.gvCapital.GridControl = Me.gcCapital
        Me.gvCapital.Name = "gvCapital"
        Me.gvCapital.OptionsEditForm.PopupEditFormWidth = 686
        Me.gvCapital.OptionsView.ColumnAutoWidth = False
        Me.gvCapital.OptionsView.ShowFooter = True
        Me.gvCapital.OptionsView.ShowGroupPanel = False
        '
        'gvSelect
        '
        Me.gvSelect.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvSelect.AppearanceHeader.Options.UseFont = True
        Me.gvSelect.AppearanceHeader.Options.UseTextOptions = True
        Me.gvSelect.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvSelect.Caption = "Select"
        Me.gvSelect.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.gvSelect.FieldName = "Select"
        Me.gvSelect.Name = "gvSelect"
        Me.gvSelect.Visible = True
        Me.gvSelect.VisibleIndex = 0
        '
        'RepositoryItemCheckEdit2
        '
        Me.RepositoryItemCheckEdit2.AutoHeight = False
        Me.RepositoryItemCheckEdit2.Name = "RepositoryItemCheckEdit2"
        '
        'gvqFundCode
        '
        Me.gvqFundCode.AppearanceCell.Options.UseTextOptions = True
        Me.gvqFundCode.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.gvqFundCode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvqFundCode.AppearanceHeader.Options.UseFont = True
        Me.gvqFundCode.AppearanceHeader.Options.UseTextOptions = True
        Me.gvqFundCode.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvqFundCode.Caption = "FundCode"
        Me.gvqFundCode.FieldName = "qFundCode"
        Me.gvqFundCode.MinWidth = 21
        Me.gvqFundCode.Name = "gvqFundCode"
        Me.gvqFundCode.OptionsColumn.AllowEdit = False
        Me.gvqFundCode.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "qFundCode", "{0}")})
        Me.gvqFundCode.Visible = True
        Me.gvqFundCode.VisibleIndex = 1
        Me.gvqFundCode.Width = 81
        '
        'gvFundName
        '
        Me.gvFundName.AppearanceCell.Options.UseTextOptions = True
        Me.gvFundName.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.gvFundName.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvFundName.AppearanceHeader.Options.UseFont = True
        Me.gvFundName.AppearanceHeader.Options.UseTextOptions = True
        Me.gvFundName.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvFundName.Caption = "FundName"
        Me.gvFundName.FieldName = "FundName"
        Me.gvFundName.MinWidth = 21
        Me.gvFundName.Name = "gvFundName"
        Me.gvFundName.OptionsColumn.AllowEdit = False
        Me.gvFundName.Visible = True
        Me.gvFundName.VisibleIndex = 2
        Me.gvFundName.Width = 81
        '
        'gvType
        '
        Me.gvType.AppearanceCell.Options.UseTextOptions = True
        Me.gvType.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvType.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvType.AppearanceHeader.Options.UseFont = True
        Me.gvType.AppearanceHeader.Options.UseTextOptions = True
        Me.gvType.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvType.Caption = "Type"
        Me.gvType.FieldName = "Type"
        Me.gvType.MinWidth = 21
        Me.gvType.Name = "gvType"
        Me.gvType.OptionsColumn.AllowEdit = False
        Me.gvType.Visible = True
        Me.gvType.VisibleIndex = 3
        Me.gvType.Width = 81
        '
        'gvNotificationDate
        '
        Me.gvNotificationDate.AppearanceCell.Options.UseTextOptions = True
        Me.gvNotificationDate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvNotificationDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvNotificationDate.AppearanceHeader.Options.UseFont = True
        Me.gvNotificationDate.AppearanceHeader.Options.UseTextOptions = True
        Me.gvNotificationDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvNotificationDate.Caption = "RequestDate"
        Me.gvNotificationDate.FieldName = "NotificationDate"
        Me.gvNotificationDate.MinWidth = 21
        Me.gvNotificationDate.Name = "gvNotificationDate"
        Me.gvNotificationDate.OptionsColumn.AllowEdit = False
        Me.gvNotificationDate.Visible = True
        Me.gvNotificationDate.VisibleIndex = 4
        Me.gvNotificationDate.Width = 81
        '
        'gvSoldOff
        '
        Me.gvSoldOff.AppearanceCell.Options.UseTextOptions = True
        Me.gvSoldOff.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvSoldOff.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvSoldOff.AppearanceHeader.Options.UseFont = True
        Me.gvSoldOff.AppearanceHeader.Options.UseTextOptions = True
        Me.gvSoldOff.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvSoldOff.Caption = "SoldOffDate"
        Me.gvSoldOff.FieldName = "ProcessDate"
        Me.gvSoldOff.Name = "gvSoldOff"
        Me.gvSoldOff.OptionsColumn.AllowEdit = False
        Me.gvSoldOff.Visible = True
        Me.gvSoldOff.VisibleIndex = 5
        '
        'gvqTempTrnID
        '
        Me.gvqTempTrnID.Caption = "gvqTempTrnID"
        Me.gvqTempTrnID.FieldName = "qTempTrnID"
        Me.gvqTempTrnID.Name = "gvqTempTrnID"
        '
        'gvqBatchID
        '
        Me.gvqBatchID.Caption = "gvqBatchID"
        Me.gvqBatchID.FieldName = "qBatchID"
        Me.gvqBatchID.Name = "gvqBatchID"
        '
        'gvSettCurr
        '
        Me.gvSettCurr.AppearanceCell.Options.UseTextOptions = True
        Me.gvSettCurr.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvSettCurr.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvSettCurr.AppearanceHeader.Options.UseFont = True
        Me.gvSettCurr.AppearanceHeader.Options.UseTextOptions = True
        Me.gvSettCurr.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvSettCurr.Caption = "SettCurr"
        Me.gvSettCurr.FieldName = "SettCurr"
        Me.gvSettCurr.Name = "gvSettCurr"
        Me.gvSettCurr.OptionsColumn.AllowEdit = False
        Me.gvSettCurr.Visible = True
        Me.gvSettCurr.VisibleIndex = 6
        Me.gvSettCurr.Width = 64
        '
        'gvPureGrossAmount
        '
        Me.gvPureGrossAmount.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvPureGrossAmount.AppearanceHeader.Options.UseFont = True
        Me.gvPureGrossAmount.AppearanceHeader.Options.UseTextOptions = True
        Me.gvPureGrossAmount.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvPureGrossAmount.Caption = "RequestAmt"
        Me.gvPureGrossAmount.DisplayFormat.FormatString = "N2"
        Me.gvPureGrossAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvPureGrossAmount.FieldName = "PureGrossAmount"
        Me.gvPureGrossAmount.Name = "gvPureGrossAmount"
        Me.gvPureGrossAmount.OptionsColumn.AllowEdit = False
        Me.gvPureGrossAmount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "PureGrossAmount", "{0:N2}")})
        Me.gvPureGrossAmount.Visible = True
        Me.gvPureGrossAmount.VisibleIndex = 7
        '
        'gvExpMngFee
        '
        Me.gvExpMngFee.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.gvExpMngFee.AppearanceCell.Options.UseBackColor = True
        Me.gvExpMngFee.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvExpMngFee.AppearanceHeader.Options.UseFont = True
        Me.gvExpMngFee.AppearanceHeader.Options.UseTextOptions = True
        Me.gvExpMngFee.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvExpMngFee.Caption = "ManagementFee"
        Me.gvExpMngFee.DisplayFormat.FormatString = "N2"
        Me.gvExpMngFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvExpMngFee.FieldName = "ExpMngFee"
        Me.gvExpMngFee.Name = "gvExpMngFee"
        Me.gvExpMngFee.OptionsColumn.AllowEdit = False
        Me.gvExpMngFee.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ExpMngFee", "{0:N2}")})
        Me.gvExpMngFee.Visible = True
        Me.gvExpMngFee.VisibleIndex = 8
        '
        'gvMngFeeTax
        '
        Me.gvMngFeeTax.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.gvMngFeeTax.AppearanceCell.Options.UseBackColor = True
        Me.gvMngFeeTax.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvMngFeeTax.AppearanceHeader.Options.UseFont = True
        Me.gvMngFeeTax.AppearanceHeader.Options.UseTextOptions = True
        Me.gvMngFeeTax.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvMngFeeTax.Caption = "MngFeeTax"
        Me.gvMngFeeTax.DisplayFormat.FormatString = "N2"
        Me.gvMngFeeTax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.gvMngFeeTax.FieldName = "MngFeeTax"
        Me.gvMngFeeTax.Name = "gvMngFeeTax"
        Me.gvMngFeeTax.OptionsColumn.AllowEdit = False
        Me.gvMngFeeTax.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MngFeeTax", "{0:N2}")})
        Me.gvMngFeeTax.Visible = True
        Me.gvMngFeeTax.VisibleIndex = 9
        Me.gvMngFeeTax.Width = 64
        '
        'gvExpCustFee
        '
        Me.gvExpCustFee.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvExpCustFee.AppearanceHeader.Options.UseFont = True
        Me.gvExpCustFee.AppearanceHeader.Options.UseTextOptions = True
        Me.gvExpCustFee.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvExpCustFee.Caption = "CustodianFee"
        Me.gvExpCustFee.DisplayFormat.FormatString = "N2"
        Me.gvExpCustFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvExpCustFee.FieldName = "ExpCustFee"
        Me.gvExpCustFee.MinWidth = 21
        Me.gvExpCustFee.Name = "gvExpCustFee"
        Me.gvExpCustFee.OptionsColumn.AllowEdit = False
        Me.gvExpCustFee.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ExpCustFee", "{0:N2}")})
        Me.gvExpCustFee.Visible = True
        Me.gvExpCustFee.VisibleIndex = 10
        '
        'gvCustFeeTax
        '
        Me.gvCustFeeTax.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvCustFeeTax.AppearanceHeader.Options.UseFont = True
        Me.gvCustFeeTax.AppearanceHeader.Options.UseTextOptions = True
        Me.gvCustFeeTax.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvCustFeeTax.Caption = "CustFeeTax"
        Me.gvCustFeeTax.DisplayFormat.FormatString = "N2"
        Me.gvCustFeeTax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.gvCustFeeTax.FieldName = "CustFeeTax"
        Me.gvCustFeeTax.Name = "gvCustFeeTax"
        Me.gvCustFeeTax.OptionsColumn.AllowEdit = False
        Me.gvCustFeeTax.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CustFeeTax", "{0:N2}")})
        Me.gvCustFeeTax.Visible = True
        Me.gvCustFeeTax.VisibleIndex = 11
        Me.gvCustFeeTax.Width = 64
        '
        'gvExpPerformanceFee
        '
        Me.gvExpPerformanceFee.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.gvExpPerformanceFee.AppearanceCell.Options.UseBackColor = True
        Me.gvExpPerformanceFee.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvExpPerformanceFee.AppearanceHeader.Options.UseFont = True
        Me.gvExpPerformanceFee.AppearanceHeader.Options.UseTextOptions = True
        Me.gvExpPerformanceFee.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvExpPerformanceFee.Caption = "PerformanceFee"
        Me.gvExpPerformanceFee.DisplayFormat.FormatString = "N2"
        Me.gvExpPerformanceFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvExpPerformanceFee.FieldName = "ExpPerformanceFee"
        Me.gvExpPerformanceFee.Name = "gvExpPerformanceFee"
        Me.gvExpPerformanceFee.OptionsColumn.AllowEdit = False
        Me.gvExpPerformanceFee.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ExpPerformanceFee", "{0:N2}")})
        Me.gvExpPerformanceFee.Visible = True
        Me.gvExpPerformanceFee.VisibleIndex = 12
        '
        'gvPerfFeeTax
        '
        Me.gvPerfFeeTax.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvPerfFeeTax.AppearanceHeader.Options.UseFont = True
        Me.gvPerfFeeTax.AppearanceHeader.Options.UseTextOptions = True
        Me.gvPerfFeeTax.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvPerfFeeTax.Caption = "PerfFeeTax"
        Me.gvPerfFeeTax.DisplayFormat.FormatString = "N2"
        Me.gvPerfFeeTax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.gvPerfFeeTax.FieldName = "PerfFeeTax"
        Me.gvPerfFeeTax.Name = "gvPerfFeeTax"
        Me.gvPerfFeeTax.OptionsColumn.AllowEdit = False
        Me.gvPerfFeeTax.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "PerfFeeTax", "{0:N2}")})
        Me.gvPerfFeeTax.Visible = True
        Me.gvPerfFeeTax.VisibleIndex = 13
        Me.gvPerfFeeTax.Width = 64
        '
        'gvExpMaintenanceFee
        '
        Me.gvExpMaintenanceFee.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvExpMaintenanceFee.AppearanceHeader.Options.UseFont = True
        Me.gvExpMaintenanceFee.Caption = "MaintenanceFee"
        Me.gvExpMaintenanceFee.DisplayFormat.FormatString = "N2"
        Me.gvExpMaintenanceFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvExpMaintenanceFee.FieldName = "ExpMaintenanceFee"
        Me.gvExpMaintenanceFee.Name = "gvExpMaintenanceFee"
        Me.gvExpMaintenanceFee.OptionsColumn.AllowEdit = False
        Me.gvExpMaintenanceFee.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ExpMaintenanceFee", "{0:N2}")})
        Me.gvExpMaintenanceFee.Visible = True
        Me.gvExpMaintenanceFee.VisibleIndex = 14
        Me.gvExpMaintenanceFee.Width = 64
        '
        'gvExpWrapFee
        '
        Me.gvExpWrapFee.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvExpWrapFee.AppearanceHeader.Options.UseFont = True
        Me.gvExpWrapFee.Caption = "WrapFee"
        Me.gvExpWrapFee.FieldName = "ExpWrapFee"
        Me.gvExpWrapFee.Name = "gvExpWrapFee"
        Me.gvExpWrapFee.OptionsColumn.AllowEdit = False
        Me.gvExpWrapFee.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ExpWrapFee", "{0:N2}")})
        Me.gvExpWrapFee.Visible = True
        Me.gvExpWrapFee.VisibleIndex = 15
        Me.gvExpWrapFee.Width = 64
        '
        'gvWrapFeeTax
        '
        Me.gvWrapFeeTax.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvWrapFeeTax.AppearanceHeader.Options.UseFont = True
        Me.gvWrapFeeTax.AppearanceHeader.Options.UseTextOptions = True
        Me.gvWrapFeeTax.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvWrapFeeTax.Caption = "WrapFeeTax"
        Me.gvWrapFeeTax.DisplayFormat.FormatString = "N2"
        Me.gvWrapFeeTax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.gvWrapFeeTax.FieldName = "WrapFeeTax"
        Me.gvWrapFeeTax.Name = "gvWrapFeeTax"
        Me.gvWrapFeeTax.OptionsColumn.AllowEdit = False
        Me.gvWrapFeeTax.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "WrapFeeTax", "{0:N2}")})
        Me.gvWrapFeeTax.Visible = True
        Me.gvWrapFeeTax.VisibleIndex = 16
        Me.gvWrapFeeTax.Width = 64
        '
        'gvGrossAmount
        '
        Me.gvGrossAmount.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvGrossAmount.AppearanceHeader.Options.UseFont = True
        Me.gvGrossAmount.AppearanceHeader.Options.UseTextOptions = True
        Me.gvGrossAmount.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvGrossAmount.Caption = "AmtAfterFees"
        Me.gvGrossAmount.DisplayFormat.FormatString = "N2"
        Me.gvGrossAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvGrossAmount.FieldName = "GrossAmount"
        Me.gvGrossAmount.Name = "gvGrossAmount"
        Me.gvGrossAmount.OptionsColumn.AllowEdit = False
        Me.gvGrossAmount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "GrossAmount", "{0:N2}")})
        Me.gvGrossAmount.Visible = True
        Me.gvGrossAmount.VisibleIndex = 17
        '
        'gvExpBankCharges
        '
        Me.gvExpBankCharges.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvExpBankCharges.AppearanceCell.Options.UseBackColor = True
        Me.gvExpBankCharges.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvExpBankCharges.AppearanceHeader.Options.UseFont = True
        Me.gvExpBankCharges.AppearanceHeader.Options.UseTextOptions = True
        Me.gvExpBankCharges.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvExpBankCharges.Caption = "BankCharges"
        Me.gvExpBankCharges.DisplayFormat.FormatString = "N2"
        Me.gvExpBankCharges.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvExpBankCharges.FieldName = "ExpBankCharges"
        Me.gvExpBankCharges.Name = "gvExpBankCharges"
        Me.gvExpBankCharges.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ExpBankCharges", "{0:N2}")})
        Me.gvExpBankCharges.Visible = True
        Me.gvExpBankCharges.VisibleIndex = 18
        '
        'gvAmount
        '
        Me.gvAmount.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvAmount.AppearanceHeader.Options.UseFont = True
        Me.gvAmount.AppearanceHeader.Options.UseTextOptions = True
        Me.gvAmount.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvAmount.Caption = "NetAmount"
        Me.gvAmount.DisplayFormat.FormatString = "N2"
        Me.gvAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvAmount.FieldName = "Amount"
        Me.gvAmount.MinWidth = 21
        Me.gvAmount.Name = "gvAmount"
        Me.gvAmount.OptionsColumn.AllowEdit = False
        Me.gvAmount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Amount", "{0:N2}")})
        Me.gvAmount.Visible = True
        Me.gvAmount.VisibleIndex = 19
        Me.gvAmount.Width = 81
        '
        'gvPayCurr
        '
        Me.gvPayCurr.AppearanceCell.Options.UseTextOptions = True
        Me.gvPayCurr.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvPayCurr.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvPayCurr.AppearanceHeader.Options.UseFont = True
        Me.gvPayCurr.AppearanceHeader.Options.UseTextOptions = True
        Me.gvPayCurr.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvPayCurr.Caption = "PaymentCurr"
        Me.gvPayCurr.FieldName = "PayCurr"
        Me.gvPayCurr.Name = "gvPayCurr"
        Me.gvPayCurr.OptionsColumn.AllowEdit = False
        Me.gvPayCurr.Visible = True
        Me.gvPayCurr.VisibleIndex = 20
        Me.gvPayCurr.Width = 64
        '
        'gvExpBankChargesMYR
        '
        Me.gvExpBankChargesMYR.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvExpBankChargesMYR.AppearanceCell.Options.UseBackColor = True
        Me.gvExpBankChargesMYR.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvExpBankChargesMYR.AppearanceHeader.Options.UseFont = True
        Me.gvExpBankChargesMYR.AppearanceHeader.Options.UseTextOptions = True
        Me.gvExpBankChargesMYR.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvExpBankChargesMYR.Caption = "BankCharges(Payment)"
        Me.gvExpBankChargesMYR.DisplayFormat.FormatString = "N2"
        Me.gvExpBankChargesMYR.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvExpBankChargesMYR.FieldName = "ExpBankChargesMYR"
        Me.gvExpBankChargesMYR.Name = "gvExpBankChargesMYR"
        Me.gvExpBankChargesMYR.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ExpBankChargesMYR", "{0:N2}")})
        Me.gvExpBankChargesMYR.Visible = True
        Me.gvExpBankChargesMYR.VisibleIndex = 21
        '
        'gvHandlingChargesMYR
        '
        Me.gvHandlingChargesMYR.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvHandlingChargesMYR.AppearanceCell.Options.UseBackColor = True
        Me.gvHandlingChargesMYR.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvHandlingChargesMYR.AppearanceHeader.Options.UseFont = True
        Me.gvHandlingChargesMYR.AppearanceHeader.Options.UseTextOptions = True
        Me.gvHandlingChargesMYR.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvHandlingChargesMYR.Caption = "HandlingCharges(Payment)"
        Me.gvHandlingChargesMYR.DisplayFormat.FormatString = "N2"
        Me.gvHandlingChargesMYR.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvHandlingChargesMYR.FieldName = "HandlingChargesMYR"
        Me.gvHandlingChargesMYR.Name = "gvHandlingChargesMYR"
        Me.gvHandlingChargesMYR.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "HandlingChargesMYR", "{0:N2}")})
        Me.gvHandlingChargesMYR.Visible = True
        Me.gvHandlingChargesMYR.VisibleIndex = 22
        '
        'gvSSTAmountMYR
        '
        Me.gvSSTAmountMYR.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvSSTAmountMYR.AppearanceCell.Options.UseBackColor = True
        Me.gvSSTAmountMYR.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvSSTAmountMYR.AppearanceHeader.Options.UseFont = True
        Me.gvSSTAmountMYR.AppearanceHeader.Options.UseTextOptions = True
        Me.gvSSTAmountMYR.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvSSTAmountMYR.Caption = "SSTAmount(Payment)"
        Me.gvSSTAmountMYR.DisplayFormat.FormatString = "N2"
        Me.gvSSTAmountMYR.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvSSTAmountMYR.FieldName = "SSTAmountMYR"
        Me.gvSSTAmountMYR.Name = "gvSSTAmountMYR"
        Me.gvSSTAmountMYR.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SSTAmountMYR", "{0:N2}")})
        Me.gvSSTAmountMYR.Visible = True
        Me.gvSSTAmountMYR.VisibleIndex = 23
        '
        'gvNetAmountMYR
        '
        Me.gvNetAmountMYR.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvNetAmountMYR.AppearanceCell.Options.UseBackColor = True
        Me.gvNetAmountMYR.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvNetAmountMYR.AppearanceHeader.Options.UseFont = True
        Me.gvNetAmountMYR.AppearanceHeader.Options.UseTextOptions = True
        Me.gvNetAmountMYR.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvNetAmountMYR.Caption = "NetAmount(Payment)"
        Me.gvNetAmountMYR.DisplayFormat.FormatString = "N2"
        Me.gvNetAmountMYR.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvNetAmountMYR.FieldName = "NetAmountMYR"
        Me.gvNetAmountMYR.Name = "gvNetAmountMYR"
        Me.gvNetAmountMYR.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "NetAmountMYR", "{0:N2}")})
        Me.gvNetAmountMYR.Visible = True
        Me.gvNetAmountMYR.VisibleIndex = 24
        '
        'gvPaymentMode
        '
        Me.gvPaymentMode.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvPaymentMode.AppearanceCell.Options.UseBackColor = True
        Me.gvPaymentMode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gvPaymentMode.AppearanceHeader.Options.UseFont = True
        Me.gvPaymentMode.AppearanceHeader.Options.UseTextOptions = True
        Me.gvPaymentMode.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvPaymentMode.Caption = "PaymentMode"
        Me.gvPaymentMode.FieldName = "PaymentMode"
        Me.gvPaymentMode.MinWidth = 21
        Me.gvPaymentMode.Name = "gvPaymentMode"
        Me.gvPaymentMode.Visible = True
        Me.gvPaymentMode.VisibleIndex = 25
        Me.gvPaymentMode.Width = 81
        '
        'gvChequeNo
        '
        Me.gvChequeNo.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvChequeNo.AppearanceCell.Options.UseBackColor = True
        Me.gvChequeNo.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gvChequeNo.AppearanceHeader.Options.UseFont = True
        Me.gvChequeNo.AppearanceHeader.Options.UseTextOptions = True
        Me.gvChequeNo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvChequeNo.Caption = "Payment No"
        Me.gvChequeNo.FieldName = "ChequeNo"
        Me.gvChequeNo.Name = "gvChequeNo"
        Me.gvChequeNo.Visible = True
        Me.gvChequeNo.VisibleIndex = 26
        '
        'gvChequeDate
        '
        Me.gvChequeDate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvChequeDate.AppearanceCell.Options.UseBackColor = True
        Me.gvChequeDate.AppearanceCell.Options.UseTextOptions = True
        Me.gvChequeDate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvChequeDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvChequeDate.AppearanceHeader.Options.UseFont = True
        Me.gvChequeDate.AppearanceHeader.Options.UseTextOptions = True
        Me.gvChequeDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvChequeDate.Caption = "PaymentDate"
        Me.gvChequeDate.FieldName = "ChequeDate"
        Me.gvChequeDate.Name = "gvChequeDate"
        Me.gvChequeDate.Visible = True
        Me.gvChequeDate.VisibleIndex = 27
        '
        'gvRemark
        '
        Me.gvRemark.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvRemark.AppearanceCell.Options.UseBackColor = True
        Me.gvRemark.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvRemark.AppearanceHeader.Options.UseFont = True
        Me.gvRemark.AppearanceHeader.Options.UseTextOptions = True
        Me.gvRemark.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvRemark.Caption = "Remark"
        Me.gvRemark.FieldName = "Remark"
        Me.gvRemark.Name = "gvRemark"
        Me.gvRemark.Visible = True
        Me.gvRemark.VisibleIndex = 28
        '
        'gvReportDateOne
        '
        Me.gvReportDateOne.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvReportDateOne.AppearanceCell.Options.UseBackColor = True
        Me.gvReportDateOne.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvReportDateOne.AppearanceHeader.Options.UseFont = True
        Me.gvReportDateOne.AppearanceHeader.Options.UseTextOptions = True
        Me.gvReportDateOne.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvReportDateOne.Caption = "Payment Clearance Date"
        Me.gvReportDateOne.FieldName = "ReportDateOne"
        Me.gvReportDateOne.Name = "gvReportDateOne"
        Me.gvReportDateOne.Visible = True
        Me.gvReportDateOne.VisibleIndex = 29
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'FormCYDATRAWithdrawalProcess
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1060, 632)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.DockPanel1)
        Me.MinimizeBox = False
        Me.Name = "FormCYDATRAWithdrawalProcess"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Withdrawal Process Form"
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DockPanel1.ResumeLayout(False)
        Me.DockPanel1_Container.ResumeLayout(False)
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.XtraTabPage1.PerformLayout()
        CType(Me.ceSelectGF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        Me.XtraScrollableControl1.ResumeLayout(False)
        Me.XtraScrollableControl1.PerformLayout()
        CType(Me.ceSelectAll.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage3.ResumeLayout(False)
        Me.XtraScrollableControl2.ResumeLayout(False)
        Me.XtraScrollableControl2.PerformLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.cmbPayCurr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSettCurr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceUSDCharges.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCounterParty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teFRXGain.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceBankRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceMYRCharges.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceClientRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceCounterRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage4.ResumeLayout(False)
        Me.XtraTabPage4.PerformLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.gcCapital, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvCapital, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
