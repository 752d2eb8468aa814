Partial Class UCRPIPAMWithdrawalProcess
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UCRPIPAMWithdrawalProcess))
        Me.DockManager1 = New DevExpress.XtraBars.Docking.DockManager(Me.components)
        Me.DockPanel1 = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel1_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.ceWithdrawalFlag = New DevExpress.XtraEditors.CheckEdit()
        Me.ceInactive = New DevExpress.XtraEditors.CheckEdit()
        Me.cmbPayCurr = New FendarenControls.FendarenLookUpEdit()
        Me.cmbSettCurr = New FendarenControls.FendarenLookUpEdit()
        Me.lblPayCurr = New DevExpress.XtraEditors.LabelControl()
        Me.btnNotifApproval = New DevExpress.XtraEditors.SimpleButton()
        Me.lcExchgRate = New DevExpress.XtraEditors.LabelControl()
        Me.lcNAV = New DevExpress.XtraEditors.LabelControl()
        Me.lblRemark = New DevExpress.XtraEditors.LabelControl()
        Me.txtRemark = New DevExpress.XtraEditors.TextEdit()
        Me.btnNotification = New DevExpress.XtraEditors.SimpleButton()
        Me.lblType = New DevExpress.XtraEditors.LabelControl()
        Me.lblFundName = New DevExpress.XtraEditors.LabelControl()
        Me.rgType = New DevExpress.XtraEditors.RadioGroup()
        Me.dtpNotificationDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblAmount = New DevExpress.XtraEditors.LabelControl()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.btnToGrid = New DevExpress.XtraEditors.SimpleButton()
        Me.txtFundName = New DevExpress.XtraEditors.TextEdit()
        Me.LblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.LblNotificationDate = New DevExpress.XtraEditors.LabelControl()
        Me.txtAmount = New DevExpress.XtraEditors.CalcEdit()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.btnBatchUpload = New DevExpress.XtraEditors.SimpleButton()
        Me.btnGenFile = New DevExpress.XtraEditors.SimpleButton()
        Me.XtraTabPage5 = New DevExpress.XtraTab.XtraTabPage()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.btnLoadAllS = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbBatch = New FendarenControls.FendarenLookUpEdit()
        Me.lblBatch = New DevExpress.XtraEditors.LabelControl()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraScrollableControl2 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.btnUploadFinalResult = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.btnChecker = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbEnquiryBatch = New FendarenControls.FendarenLookUpEdit()
        Me.btnFRXMYR = New DevExpress.XtraEditors.SimpleButton()
        Me.XtraTabPage4 = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl3 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.btnEditUpdate = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbPrintBatch = New FendarenControls.FendarenLookUpEdit()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.gcCapital = New DevExpress.XtraGrid.GridControl()
        Me.gvCapital = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvSelect = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.gvStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvqFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvFundName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvNotificationDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvSettCurr = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvRemark = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvInactive = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvqTempTrnID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvqBatchID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvExpMngFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvCustFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvExpPerformanceFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvExpBankCharges = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvProcessDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvReportDateOne = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvReportDateTwo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvChequeNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvChequeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvPayCurr = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvExpMaintenanceFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvExpWrapFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.ceSelectAll = New DevExpress.XtraEditors.CheckEdit()
        Me.btnRemove = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DockPanel1.SuspendLayout()
        Me.DockPanel1_Container.SuspendLayout()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.ceWithdrawalFlag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceInactive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPayCurr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSettCurr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRemark.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpNotificationDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpNotificationDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFundName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.XtraTabPage5.SuspendLayout()
        Me.XtraTabPage3.SuspendLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.cmbBatch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        Me.XtraScrollableControl2.SuspendLayout()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.cmbEnquiryBatch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage4.SuspendLayout()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl5.SuspendLayout()
        Me.XtraScrollableControl3.SuspendLayout()
        CType(Me.cmbPrintBatch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.gcCapital, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvCapital, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.ceSelectAll.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.DockPanel1.ID = New System.Guid("261855f3-4788-4ada-9d1c-24b1896d8338")
        Me.DockPanel1.Location = New System.Drawing.Point(0, 0)
        Me.DockPanel1.Name = "DockPanel1"
        Me.DockPanel1.Options.ShowCloseButton = False
        Me.DockPanel1.OriginalSize = New System.Drawing.Size(433, 200)
        Me.DockPanel1.Size = New System.Drawing.Size(541, 883)
        Me.DockPanel1.Text = "Withdrawal Process"
        '
        'DockPanel1_Container
        '
        Me.DockPanel1_Container.Controls.Add(Me.XtraTabControl1)
        Me.DockPanel1_Container.Location = New System.Drawing.Point(4, 56)
        Me.DockPanel1_Container.Name = "DockPanel1_Container"
        Me.DockPanel1_Container.Size = New System.Drawing.Size(531, 823)
        Me.DockPanel1_Container.TabIndex = 0
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(531, 823)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage5, Me.XtraTabPage3, Me.XtraTabPage2, Me.XtraTabPage4})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.XtraTabPage1.Appearance.Header.Options.UseFont = True
        Me.XtraTabPage1.Appearance.Header.Options.UseTextOptions = True
        Me.XtraTabPage1.Appearance.Header.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.XtraTabPage1.Controls.Add(Me.PanelControl4)
        Me.XtraTabPage1.Controls.Add(Me.PanelControl3)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(529, 794)
        Me.XtraTabPage1.TabPageWidth = 120
        Me.XtraTabPage1.Text = "Withdrawal Request"
        '
        'PanelControl4
        '
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.XtraScrollableControl1)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl4.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(529, 671)
        Me.PanelControl4.TabIndex = 45
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Controls.Add(Me.ceWithdrawalFlag)
        Me.XtraScrollableControl1.Controls.Add(Me.ceInactive)
        Me.XtraScrollableControl1.Controls.Add(Me.cmbPayCurr)
        Me.XtraScrollableControl1.Controls.Add(Me.cmbSettCurr)
        Me.XtraScrollableControl1.Controls.Add(Me.lblPayCurr)
        Me.XtraScrollableControl1.Controls.Add(Me.btnNotifApproval)
        Me.XtraScrollableControl1.Controls.Add(Me.lcExchgRate)
        Me.XtraScrollableControl1.Controls.Add(Me.lcNAV)
        Me.XtraScrollableControl1.Controls.Add(Me.lblRemark)
        Me.XtraScrollableControl1.Controls.Add(Me.txtRemark)
        Me.XtraScrollableControl1.Controls.Add(Me.btnNotification)
        Me.XtraScrollableControl1.Controls.Add(Me.lblType)
        Me.XtraScrollableControl1.Controls.Add(Me.lblFundName)
        Me.XtraScrollableControl1.Controls.Add(Me.rgType)
        Me.XtraScrollableControl1.Controls.Add(Me.dtpNotificationDate)
        Me.XtraScrollableControl1.Controls.Add(Me.LblAmount)
        Me.XtraScrollableControl1.Controls.Add(Me.cmbFundCode)
        Me.XtraScrollableControl1.Controls.Add(Me.btnToGrid)
        Me.XtraScrollableControl1.Controls.Add(Me.txtFundName)
        Me.XtraScrollableControl1.Controls.Add(Me.LblFundCode)
        Me.XtraScrollableControl1.Controls.Add(Me.LblNotificationDate)
        Me.XtraScrollableControl1.Controls.Add(Me.txtAmount)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(529, 671)
        Me.XtraScrollableControl1.TabIndex = 64
        '
        'ceWithdrawalFlag
        '
        Me.ceWithdrawalFlag.Location = New System.Drawing.Point(173, 304)
        Me.ceWithdrawalFlag.Name = "ceWithdrawalFlag"
        Me.ceWithdrawalFlag.Properties.Caption = "Disable equity trade?"
        Me.ceWithdrawalFlag.Size = New System.Drawing.Size(258, 21)
        Me.ceWithdrawalFlag.TabIndex = 76
        '
        'ceInactive
        '
        Me.ceInactive.Location = New System.Drawing.Point(173, 283)
        Me.ceInactive.Name = "ceInactive"
        Me.ceInactive.Properties.Caption = "Inactive Fund After Full Withdrawal?"
        Me.ceInactive.Size = New System.Drawing.Size(258, 21)
        Me.ceInactive.TabIndex = 75
        '
        'cmbPayCurr
        '
        Me.cmbPayCurr.Location = New System.Drawing.Point(173, 401)
        Me.cmbPayCurr.Name = "cmbPayCurr"
        Me.cmbPayCurr.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmbPayCurr.Properties.Appearance.Options.UseBackColor = True
        Me.cmbPayCurr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbPayCurr.Properties.DropDownRows = 8
        Me.cmbPayCurr.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbPayCurr.Properties.HotTrackItems = False
        Me.cmbPayCurr.Properties.NullText = ""
        Me.cmbPayCurr.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbPayCurr.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.cmbPayCurr.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbPayCurr.Size = New System.Drawing.Size(91, 22)
        Me.cmbPayCurr.TabIndex = 74
        '
        'cmbSettCurr
        '
        Me.cmbSettCurr.Location = New System.Drawing.Point(173, 331)
        Me.cmbSettCurr.Name = "cmbSettCurr"
        Me.cmbSettCurr.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbSettCurr.Properties.Appearance.Options.UseBackColor = True
        Me.cmbSettCurr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbSettCurr.Properties.DropDownRows = 8
        Me.cmbSettCurr.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbSettCurr.Properties.HotTrackItems = False
        Me.cmbSettCurr.Properties.NullText = ""
        Me.cmbSettCurr.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbSettCurr.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.cmbSettCurr.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbSettCurr.Size = New System.Drawing.Size(91, 22)
        Me.cmbSettCurr.TabIndex = 73
        '
        'lblPayCurr
        '
        Me.lblPayCurr.Location = New System.Drawing.Point(12, 405)
        Me.lblPayCurr.Name = "lblPayCurr"
        Me.lblPayCurr.Size = New System.Drawing.Size(58, 16)
        Me.lblPayCurr.TabIndex = 72
        Me.lblPayCurr.Text = "lblPayCurr"
        '
        'btnNotifApproval
        '
        Me.btnNotifApproval.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnNotifApproval.ImageOptions.Image = CType(resources.GetObject("btnNotifApproval.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNotifApproval.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnNotifApproval.Location = New System.Drawing.Point(133, 15)
        Me.btnNotifApproval.Name = "btnNotifApproval"
        Me.btnNotifApproval.Size = New System.Drawing.Size(190, 51)
        Me.btnNotifApproval.TabIndex = 69
        Me.btnNotifApproval.Text = "btnNotifApproval"
        '
        'lcExchgRate
        '
        Me.lcExchgRate.Appearance.ForeColor = System.Drawing.Color.DarkCyan
        Me.lcExchgRate.Appearance.Options.UseForeColor = True
        Me.lcExchgRate.Location = New System.Drawing.Point(271, 379)
        Me.lcExchgRate.Name = "lcExchgRate"
        Me.lcExchgRate.Size = New System.Drawing.Size(68, 16)
        Me.lcExchgRate.TabIndex = 68
        Me.lcExchgRate.Text = "lcExchgRate"
        '
        'lcNAV
        '
        Me.lcNAV.Appearance.ForeColor = System.Drawing.Color.LimeGreen
        Me.lcNAV.Appearance.Options.UseForeColor = True
        Me.lcNAV.Location = New System.Drawing.Point(271, 363)
        Me.lcNAV.Name = "lcNAV"
        Me.lcNAV.Size = New System.Drawing.Size(33, 16)
        Me.lcNAV.TabIndex = 67
        Me.lcNAV.Text = "lcNAV"
        '
        'lblRemark
        '
        Me.lblRemark.Location = New System.Drawing.Point(12, 437)
        Me.lblRemark.Name = "lblRemark"
        Me.lblRemark.Size = New System.Drawing.Size(58, 16)
        Me.lblRemark.TabIndex = 66
        Me.lblRemark.Text = "lblRemark"
        '
        'txtRemark
        '
        Me.txtRemark.Location = New System.Drawing.Point(173, 433)
        Me.txtRemark.Name = "txtRemark"
        Me.txtRemark.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtRemark.Properties.Appearance.Options.UseBackColor = True
        Me.txtRemark.Size = New System.Drawing.Size(283, 22)
        Me.txtRemark.TabIndex = 9
        '
        'btnNotification
        '
        Me.btnNotification.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnNotification.ImageOptions.Image = CType(resources.GetObject("btnNotification.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNotification.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnNotification.Location = New System.Drawing.Point(133, 75)
        Me.btnNotification.Name = "btnNotification"
        Me.btnNotification.Size = New System.Drawing.Size(190, 51)
        Me.btnNotification.TabIndex = 64
        Me.btnNotification.Text = "btnNotification"
        '
        'lblType
        '
        Me.lblType.Location = New System.Drawing.Point(14, 253)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(41, 16)
        Me.lblType.TabIndex = 63
        Me.lblType.Text = "lblType"
        '
        'lblFundName
        '
        Me.lblFundName.Location = New System.Drawing.Point(12, 171)
        Me.lblFundName.Name = "lblFundName"
        Me.lblFundName.Size = New System.Drawing.Size(74, 16)
        Me.lblFundName.TabIndex = 60
        Me.lblFundName.Text = "lblFundName"
        '
        'rgType
        '
        Me.rgType.EditValue = True
        Me.rgType.Location = New System.Drawing.Point(173, 243)
        Me.rgType.Name = "rgType"
        Me.rgType.Properties.AccessibleName = ""
        Me.rgType.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.rgType.Properties.Appearance.Options.UseBackColor = True
        Me.rgType.Properties.Columns = 2
        Me.rgType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("FULL", "Full"), New DevExpress.XtraEditors.Controls.RadioGroupItem("PARTIAL", "Partial")})
        Me.rgType.Size = New System.Drawing.Size(258, 38)
        Me.rgType.TabIndex = 7
        Me.rgType.ToolTipTitle = "Type"
        '
        'dtpNotificationDate
        '
        Me.dtpNotificationDate.EditValue = Nothing
        Me.dtpNotificationDate.Location = New System.Drawing.Point(173, 200)
        Me.dtpNotificationDate.Name = "dtpNotificationDate"
        Me.dtpNotificationDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpNotificationDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpNotificationDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpNotificationDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpNotificationDate.Size = New System.Drawing.Size(148, 22)
        Me.dtpNotificationDate.TabIndex = 6
        '
        'LblAmount
        '
        Me.LblAmount.Location = New System.Drawing.Point(12, 335)
        Me.LblAmount.Name = "LblAmount"
        Me.LblAmount.Size = New System.Drawing.Size(60, 16)
        Me.LblAmount.TabIndex = 42
        Me.LblAmount.Text = "LblAmount"
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(173, 136)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(285, 22)
        Me.cmbFundCode.TabIndex = 5
        '
        'btnToGrid
        '
        Me.btnToGrid.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnToGrid.ImageOptions.Image = CType(resources.GetObject("btnToGrid.ImageOptions.Image"), System.Drawing.Image)
        Me.btnToGrid.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnToGrid.Location = New System.Drawing.Point(131, 485)
        Me.btnToGrid.Name = "btnToGrid"
        Me.btnToGrid.Size = New System.Drawing.Size(190, 93)
        Me.btnToGrid.TabIndex = 10
        Me.btnToGrid.Text = "btnToGrid"
        '
        'txtFundName
        '
        Me.txtFundName.Enabled = False
        Me.txtFundName.Location = New System.Drawing.Point(173, 168)
        Me.txtFundName.Name = "txtFundName"
        Me.txtFundName.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtFundName.Properties.Appearance.Options.UseBackColor = True
        Me.txtFundName.Size = New System.Drawing.Size(283, 22)
        Me.txtFundName.TabIndex = 59
        '
        'LblFundCode
        '
        Me.LblFundCode.Location = New System.Drawing.Point(12, 139)
        Me.LblFundCode.Name = "LblFundCode"
        Me.LblFundCode.Size = New System.Drawing.Size(73, 16)
        Me.LblFundCode.TabIndex = 35
        Me.LblFundCode.Text = "LblFundCode"
        '
        'LblNotificationDate
        '
        Me.LblNotificationDate.Location = New System.Drawing.Point(12, 203)
        Me.LblNotificationDate.Name = "LblNotificationDate"
        Me.LblNotificationDate.Size = New System.Drawing.Size(105, 16)
        Me.LblNotificationDate.TabIndex = 2
        Me.LblNotificationDate.Text = "LblNotificationDate"
        '
        'txtAmount
        '
        Me.txtAmount.Location = New System.Drawing.Point(271, 331)
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtAmount.Properties.Appearance.Options.UseBackColor = True
        Me.txtAmount.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtAmount.Properties.DisplayFormat.FormatString = "N2"
        Me.txtAmount.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtAmount.Properties.EditFormat.FormatString = "N2"
        Me.txtAmount.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtAmount.Size = New System.Drawing.Size(146, 22)
        Me.txtAmount.TabIndex = 8
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.GroupControl1)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl3.Location = New System.Drawing.Point(0, 671)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(529, 123)
        Me.PanelControl3.TabIndex = 45
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.btnBatchUpload)
        Me.GroupControl1.Controls.Add(Me.btnGenFile)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(529, 123)
        Me.GroupControl1.TabIndex = 65
        Me.GroupControl1.Text = "Batch Upload"
        '
        'btnBatchUpload
        '
        Me.btnBatchUpload.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnBatchUpload.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnBatchUpload.ImageOptions.Image = CType(resources.GetObject("btnBatchUpload.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBatchUpload.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnBatchUpload.Location = New System.Drawing.Point(245, 28)
        Me.btnBatchUpload.Name = "btnBatchUpload"
        Me.btnBatchUpload.Size = New System.Drawing.Size(282, 93)
        Me.btnBatchUpload.TabIndex = 12
        Me.btnBatchUpload.Text = "btnBatchUpload"
        '
        'btnGenFile
        '
        Me.btnGenFile.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnGenFile.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnGenFile.ImageOptions.Image = CType(resources.GetObject("btnGenFile.ImageOptions.Image"), System.Drawing.Image)
        Me.btnGenFile.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnGenFile.Location = New System.Drawing.Point(2, 28)
        Me.btnGenFile.Name = "btnGenFile"
        Me.btnGenFile.Size = New System.Drawing.Size(243, 93)
        Me.btnGenFile.TabIndex = 11
        Me.btnGenFile.Text = "btnGenFile"
        '
        'XtraTabPage5
        '
        Me.XtraTabPage5.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.5!, System.Drawing.FontStyle.Bold)
        Me.XtraTabPage5.Appearance.Header.Options.UseFont = True
        Me.XtraTabPage5.Appearance.Header.Options.UseTextOptions = True
        Me.XtraTabPage5.Appearance.Header.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.XtraTabPage5.Controls.Add(Me.LabelControl16)
        Me.XtraTabPage5.Controls.Add(Me.LabelControl15)
        Me.XtraTabPage5.Controls.Add(Me.LabelControl14)
        Me.XtraTabPage5.Controls.Add(Me.LabelControl13)
        Me.XtraTabPage5.Name = "XtraTabPage5"
        Me.XtraTabPage5.Size = New System.Drawing.Size(326, 792)
        Me.XtraTabPage5.Text = "Request Approval"
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl16.Appearance.Options.UseForeColor = True
        Me.LabelControl16.Location = New System.Drawing.Point(61, 214)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(385, 16)
        Me.LabelControl16.TabIndex = 24
        Me.LabelControl16.Text = "System will auto move Stock Sold Off date to Month End T + 1 day."
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl15.Appearance.Options.UseForeColor = True
        Me.LabelControl15.Location = New System.Drawing.Point(37, 191)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(379, 16)
        Me.LabelControl15.TabIndex = 23
        Me.LabelControl15.Text = "*** Please note that if Stock Sold Off Date falls on Month End day"
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(37, 83)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(258, 16)
        Me.LabelControl14.TabIndex = 22
        Me.LabelControl14.Text = "Grid view showed all the withdrawal request."
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(37, 106)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(356, 16)
        Me.LabelControl13.TabIndex = 21
        Me.LabelControl13.Text = "Please select the request before click Approve / Reject button."
        '
        'XtraTabPage3
        '
        Me.XtraTabPage3.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.XtraTabPage3.Appearance.Header.Options.UseFont = True
        Me.XtraTabPage3.Appearance.Header.Options.UseTextOptions = True
        Me.XtraTabPage3.Appearance.Header.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.XtraTabPage3.Controls.Add(Me.GroupControl3)
        Me.XtraTabPage3.Controls.Add(Me.GroupControl2)
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.Size = New System.Drawing.Size(326, 792)
        Me.XtraTabPage3.TabPageWidth = 120
        Me.XtraTabPage3.Text = "Batch Confirmation"
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.LabelControl8)
        Me.GroupControl3.Controls.Add(Me.LabelControl7)
        Me.GroupControl3.Controls.Add(Me.btnLoadAllS)
        Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl3.Location = New System.Drawing.Point(0, 248)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(326, 544)
        Me.GroupControl3.TabIndex = 72
        Me.GroupControl3.Text = "Create New Batch"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(166, 72)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(146, 16)
        Me.LabelControl8.TabIndex = 79
        Me.LabelControl8.Text = "Exclude batched Request."
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(149, 48)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(190, 16)
        Me.LabelControl7.TabIndex = 78
        Me.LabelControl7.Text = "Click to load all Sold Off Request."
        '
        'btnLoadAllS
        '
        Me.btnLoadAllS.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnLoadAllS.ImageOptions.Image = CType(resources.GetObject("btnLoadAllS.ImageOptions.Image"), System.Drawing.Image)
        Me.btnLoadAllS.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnLoadAllS.Location = New System.Drawing.Point(159, 115)
        Me.btnLoadAllS.Name = "btnLoadAllS"
        Me.btnLoadAllS.Size = New System.Drawing.Size(154, 93)
        Me.btnLoadAllS.TabIndex = 70
        Me.btnLoadAllS.Text = "Load All Sold Off"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.LabelControl4)
        Me.GroupControl2.Controls.Add(Me.LabelControl2)
        Me.GroupControl2.Controls.Add(Me.cmbBatch)
        Me.GroupControl2.Controls.Add(Me.lblBatch)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl2.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(326, 248)
        Me.GroupControl2.TabIndex = 71
        Me.GroupControl2.Text = "Enquiry or Edit Batch"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(159, 75)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(144, 16)
        Me.LabelControl4.TabIndex = 77
        Me.LabelControl4.Text = "Exclude processed batch."
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(123, 51)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(214, 16)
        Me.LabelControl2.TabIndex = 76
        Me.LabelControl2.Text = "Choose existing batch to view or edit."
        '
        'cmbBatch
        '
        Me.cmbBatch.Location = New System.Drawing.Point(202, 122)
        Me.cmbBatch.Name = "cmbBatch"
        Me.cmbBatch.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbBatch.Properties.Appearance.Options.UseBackColor = True
        Me.cmbBatch.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbBatch.Properties.DropDownRows = 8
        Me.cmbBatch.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbBatch.Properties.HotTrackItems = False
        Me.cmbBatch.Properties.NullText = ""
        Me.cmbBatch.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbBatch.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.cmbBatch.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbBatch.Size = New System.Drawing.Size(148, 22)
        Me.cmbBatch.TabIndex = 67
        '
        'lblBatch
        '
        Me.lblBatch.Location = New System.Drawing.Point(98, 125)
        Me.lblBatch.Name = "lblBatch"
        Me.lblBatch.Size = New System.Drawing.Size(44, 16)
        Me.lblBatch.TabIndex = 68
        Me.lblBatch.Text = "lblBatch"
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.XtraTabPage2.Appearance.Header.Options.UseFont = True
        Me.XtraTabPage2.Appearance.Header.Options.UseTextOptions = True
        Me.XtraTabPage2.Appearance.Header.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.XtraTabPage2.Controls.Add(Me.XtraScrollableControl2)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(529, 794)
        Me.XtraTabPage2.TabPageWidth = 120
        Me.XtraTabPage2.Text = "Withdrawal Process"
        '
        'XtraScrollableControl2
        '
        Me.XtraScrollableControl2.Controls.Add(Me.GroupControl4)
        Me.XtraScrollableControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl2.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        Me.XtraScrollableControl2.Size = New System.Drawing.Size(529, 794)
        Me.XtraScrollableControl2.TabIndex = 70
        '
        'GroupControl4
        '
        Me.GroupControl4.Controls.Add(Me.LabelControl18)
        Me.GroupControl4.Controls.Add(Me.LabelControl17)
        Me.GroupControl4.Controls.Add(Me.btnUploadFinalResult)
        Me.GroupControl4.Controls.Add(Me.LabelControl11)
        Me.GroupControl4.Controls.Add(Me.btnChecker)
        Me.GroupControl4.Controls.Add(Me.LabelControl5)
        Me.GroupControl4.Controls.Add(Me.LabelControl3)
        Me.GroupControl4.Controls.Add(Me.LabelControl6)
        Me.GroupControl4.Controls.Add(Me.cmbEnquiryBatch)
        Me.GroupControl4.Controls.Add(Me.btnFRXMYR)
        Me.GroupControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl4.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(529, 794)
        Me.GroupControl4.TabIndex = 77
        Me.GroupControl4.Text = "Withdrawal Process"
        '
        'LabelControl18
        '
        Me.LabelControl18.Location = New System.Drawing.Point(64, 479)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(388, 16)
        Me.LabelControl18.TabIndex = 81
        Me.LabelControl18.Text = "Click to open form to process for withdrawak request to back office."
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(141, 167)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(200, 16)
        Me.LabelControl17.TabIndex = 80
        Me.LabelControl17.Text = "Click to open form to generate fee."
        '
        'btnUploadFinalResult
        '
        Me.btnUploadFinalResult.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnUploadFinalResult.ImageOptions.Image = CType(resources.GetObject("btnUploadFinalResult.ImageOptions.Image"), System.Drawing.Image)
        Me.btnUploadFinalResult.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnUploadFinalResult.Location = New System.Drawing.Point(124, 513)
        Me.btnUploadFinalResult.Name = "btnUploadFinalResult"
        Me.btnUploadFinalResult.Size = New System.Drawing.Size(238, 93)
        Me.btnUploadFinalResult.TabIndex = 79
        Me.btnUploadFinalResult.Text = "Final Process Form"
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(90, 323)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(334, 16)
        Me.LabelControl11.TabIndex = 78
        Me.LabelControl11.Text = "Click to open form to Approve/Reject Withdrawal Request."
        '
        'btnChecker
        '
        Me.btnChecker.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnChecker.ImageOptions.Image = CType(resources.GetObject("btnChecker.ImageOptions.Image"), System.Drawing.Image)
        Me.btnChecker.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnChecker.Location = New System.Drawing.Point(128, 359)
        Me.btnChecker.Name = "btnChecker"
        Me.btnChecker.Size = New System.Drawing.Size(238, 93)
        Me.btnChecker.TabIndex = 77
        Me.btnChecker.Text = "Approval / Rejection Form"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(128, 54)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(240, 16)
        Me.LabelControl5.TabIndex = 75
        Me.LabelControl5.Text = "Click to open form to process Withdrawal."
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(117, 127)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(52, 16)
        Me.LabelControl3.TabIndex = 22
        Me.LabelControl3.Text = "Batch ID:"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(56, 77)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(371, 16)
        Me.LabelControl6.TabIndex = 76
        Me.LabelControl6.Text = "Please choose a Batch ID before open Withdrawal Process Form."
        '
        'cmbEnquiryBatch
        '
        Me.cmbEnquiryBatch.Location = New System.Drawing.Point(215, 123)
        Me.cmbEnquiryBatch.Name = "cmbEnquiryBatch"
        Me.cmbEnquiryBatch.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbEnquiryBatch.Properties.Appearance.Options.UseBackColor = True
        Me.cmbEnquiryBatch.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbEnquiryBatch.Properties.DropDownRows = 8
        Me.cmbEnquiryBatch.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbEnquiryBatch.Properties.HotTrackItems = False
        Me.cmbEnquiryBatch.Properties.NullText = ""
        Me.cmbEnquiryBatch.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbEnquiryBatch.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.cmbEnquiryBatch.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbEnquiryBatch.Size = New System.Drawing.Size(148, 22)
        Me.cmbEnquiryBatch.TabIndex = 68
        '
        'btnFRXMYR
        '
        Me.btnFRXMYR.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnFRXMYR.ImageOptions.Image = CType(resources.GetObject("btnFRXMYR.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFRXMYR.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnFRXMYR.Location = New System.Drawing.Point(124, 189)
        Me.btnFRXMYR.Name = "btnFRXMYR"
        Me.btnFRXMYR.Size = New System.Drawing.Size(238, 93)
        Me.btnFRXMYR.TabIndex = 73
        Me.btnFRXMYR.Text = "Gen Fee Form"
        '
        'XtraTabPage4
        '
        Me.XtraTabPage4.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.XtraTabPage4.Appearance.Header.Options.UseFont = True
        Me.XtraTabPage4.Controls.Add(Me.GroupControl5)
        Me.XtraTabPage4.Name = "XtraTabPage4"
        Me.XtraTabPage4.Size = New System.Drawing.Size(326, 792)
        Me.XtraTabPage4.Text = "Edit Completed Batch"
        '
        'GroupControl5
        '
        Me.GroupControl5.Controls.Add(Me.XtraScrollableControl3)
        Me.GroupControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl5.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(326, 792)
        Me.GroupControl5.TabIndex = 78
        Me.GroupControl5.Text = "Edit Completed Batch"
        '
        'XtraScrollableControl3
        '
        Me.XtraScrollableControl3.Controls.Add(Me.LabelControl12)
        Me.XtraScrollableControl3.Controls.Add(Me.btnEditUpdate)
        Me.XtraScrollableControl3.Controls.Add(Me.LabelControl10)
        Me.XtraScrollableControl3.Controls.Add(Me.LabelControl9)
        Me.XtraScrollableControl3.Controls.Add(Me.cmbPrintBatch)
        Me.XtraScrollableControl3.Controls.Add(Me.btnPrint)
        Me.XtraScrollableControl3.Controls.Add(Me.LabelControl1)
        Me.XtraScrollableControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl3.Location = New System.Drawing.Point(2, 28)
        Me.XtraScrollableControl3.Name = "XtraScrollableControl3"
        Me.XtraScrollableControl3.Size = New System.Drawing.Size(322, 762)
        Me.XtraScrollableControl3.TabIndex = 79
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(96, 141)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(291, 16)
        Me.LabelControl12.TabIndex = 81
        Me.LabelControl12.Text = "Click to open form to Edit/Update completed batch."
        '
        'btnEditUpdate
        '
        Me.btnEditUpdate.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnEditUpdate.ImageOptions.Image = CType(resources.GetObject("btnEditUpdate.ImageOptions.Image"), System.Drawing.Image)
        Me.btnEditUpdate.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnEditUpdate.Location = New System.Drawing.Point(123, 163)
        Me.btnEditUpdate.Name = "btnEditUpdate"
        Me.btnEditUpdate.Size = New System.Drawing.Size(238, 93)
        Me.btnEditUpdate.TabIndex = 80
        Me.btnEditUpdate.Text = "Edit/Update Completed Batch"
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(54, 51)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(381, 16)
        Me.LabelControl10.TabIndex = 79
        Me.LabelControl10.Text = "amend the Payment Clearance Date, Cheque No and Cheque Date."
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(123, 27)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(265, 16)
        Me.LabelControl9.TabIndex = 77
        Me.LabelControl9.Text = "Please choose a Batch ID to print the report or"
        '
        'cmbPrintBatch
        '
        Me.cmbPrintBatch.Location = New System.Drawing.Point(215, 85)
        Me.cmbPrintBatch.Name = "cmbPrintBatch"
        Me.cmbPrintBatch.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbPrintBatch.Properties.Appearance.Options.UseBackColor = True
        Me.cmbPrintBatch.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbPrintBatch.Properties.DropDownRows = 8
        Me.cmbPrintBatch.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbPrintBatch.Properties.HotTrackItems = False
        Me.cmbPrintBatch.Properties.NullText = ""
        Me.cmbPrintBatch.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbPrintBatch.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.cmbPrintBatch.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbPrintBatch.Size = New System.Drawing.Size(148, 22)
        Me.cmbPrintBatch.TabIndex = 78
        '
        'btnPrint
        '
        Me.btnPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnPrint.ImageOptions.Image = CType(resources.GetObject("btnPrint.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPrint.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnPrint.Location = New System.Drawing.Point(123, 395)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(238, 93)
        Me.btnPrint.TabIndex = 77
        Me.btnPrint.Text = "btnPrint"
        Me.btnPrint.Visible = False
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(123, 88)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(52, 16)
        Me.LabelControl1.TabIndex = 77
        Me.LabelControl1.Text = "Batch ID:"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.gcCapital)
        Me.PanelControl1.Controls.Add(Me.PanelControl2)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(541, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(656, 883)
        Me.PanelControl1.TabIndex = 1
        '
        'gcCapital
        '
        Me.gcCapital.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcCapital.Location = New System.Drawing.Point(2, 99)
        Me.gcCapital.MainView = Me.gvCapital
        Me.gcCapital.Name = "gcCapital"
        Me.gcCapital.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1})
        Me.gcCapital.Size = New System.Drawing.Size(652, 782)
        Me.gcCapital.TabIndex = 44
        Me.gcCapital.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvCapital})
        '
        'gvCapital
        '
        Me.gvCapital.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvSelect, Me.gvStatus, Me.gvqFundCode, Me.gvFundName, Me.gvNotificationDate, Me.gvSettCurr, Me.gvAmount, Me.gvType, Me.gvRemark, Me.gvInactive, Me.gvqTempTrnID, Me.gvqBatchID, Me.gvExpMngFee, Me.gvCustFee, Me.gvExpPerformanceFee, Me.gvExpBankCharges, Me.gvProcessDate, Me.gvReportDateOne, Me.gvReportDateTwo, Me.gvChequeNo, Me.gvChequeDate, Me.gvPayCurr, Me.gvExpMaintenanceFee, Me.gvExpWrapFee})
        Me.gvCapital.DetailHeight = 349
        Me.gvCapital.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.gvCapital.GridControl = Me.gcCapital
        Me.gvCapital.Name = "gvCapital"
        Me.gvCapital.OptionsEditForm.PopupEditFormWidth = 933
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
        Me.gvSelect.Caption = "gvSelect"
        Me.gvSelect.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.gvSelect.FieldName = "Select"
        Me.gvSelect.MinWidth = 23
        Me.gvSelect.Name = "gvSelect"
        Me.gvSelect.Visible = True
        Me.gvSelect.VisibleIndex = 0
        Me.gvSelect.Width = 87
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'gvStatus
        '
        Me.gvStatus.AppearanceCell.Options.UseTextOptions = True
        Me.gvStatus.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvStatus.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvStatus.AppearanceHeader.Options.UseFont = True
        Me.gvStatus.AppearanceHeader.Options.UseTextOptions = True
        Me.gvStatus.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvStatus.Caption = "gvStatus"
        Me.gvStatus.FieldName = "Status"
        Me.gvStatus.MinWidth = 23
        Me.gvStatus.Name = "gvStatus"
        Me.gvStatus.OptionsColumn.AllowEdit = False
        Me.gvStatus.Visible = True
        Me.gvStatus.VisibleIndex = 1
        Me.gvStatus.Width = 87
        '
        'gvqFundCode
        '
        Me.gvqFundCode.AppearanceCell.Options.UseTextOptions = True
        Me.gvqFundCode.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.gvqFundCode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvqFundCode.AppearanceHeader.Options.UseFont = True
        Me.gvqFundCode.AppearanceHeader.Options.UseTextOptions = True
        Me.gvqFundCode.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvqFundCode.Caption = "gvqFundCode"
        Me.gvqFundCode.FieldName = "qFundCode"
        Me.gvqFundCode.MinWidth = 24
        Me.gvqFundCode.Name = "gvqFundCode"
        Me.gvqFundCode.OptionsColumn.AllowEdit = False
        Me.gvqFundCode.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "qFundCode", "{0}")})
        Me.gvqFundCode.Visible = True
        Me.gvqFundCode.VisibleIndex = 2
        Me.gvqFundCode.Width = 94
        '
        'gvFundName
        '
        Me.gvFundName.AppearanceCell.Options.UseTextOptions = True
        Me.gvFundName.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.gvFundName.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvFundName.AppearanceHeader.Options.UseFont = True
        Me.gvFundName.AppearanceHeader.Options.UseTextOptions = True
        Me.gvFundName.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvFundName.Caption = "gvFundName"
        Me.gvFundName.FieldName = "FundName"
        Me.gvFundName.MinWidth = 24
        Me.gvFundName.Name = "gvFundName"
        Me.gvFundName.OptionsColumn.AllowEdit = False
        Me.gvFundName.Visible = True
        Me.gvFundName.VisibleIndex = 3
        Me.gvFundName.Width = 94
        '
        'gvNotificationDate
        '
        Me.gvNotificationDate.AppearanceCell.Options.UseTextOptions = True
        Me.gvNotificationDate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvNotificationDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvNotificationDate.AppearanceHeader.Options.UseFont = True
        Me.gvNotificationDate.AppearanceHeader.Options.UseTextOptions = True
        Me.gvNotificationDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvNotificationDate.Caption = "gvNotificationDate"
        Me.gvNotificationDate.FieldName = "NotificationDate"
        Me.gvNotificationDate.MinWidth = 24
        Me.gvNotificationDate.Name = "gvNotificationDate"
        Me.gvNotificationDate.OptionsColumn.AllowEdit = False
        Me.gvNotificationDate.Visible = True
        Me.gvNotificationDate.VisibleIndex = 4
        Me.gvNotificationDate.Width = 94
        '
        'gvSettCurr
        '
        Me.gvSettCurr.AppearanceCell.Options.UseTextOptions = True
        Me.gvSettCurr.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvSettCurr.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvSettCurr.AppearanceHeader.Options.UseFont = True
        Me.gvSettCurr.AppearanceHeader.Options.UseTextOptions = True
        Me.gvSettCurr.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvSettCurr.Caption = "gvSettCurr"
        Me.gvSettCurr.FieldName = "SettCurr"
        Me.gvSettCurr.MinWidth = 23
        Me.gvSettCurr.Name = "gvSettCurr"
        Me.gvSettCurr.OptionsColumn.AllowEdit = False
        Me.gvSettCurr.Visible = True
        Me.gvSettCurr.VisibleIndex = 5
        Me.gvSettCurr.Width = 87
        '
        'gvAmount
        '
        Me.gvAmount.AppearanceCell.Options.UseTextOptions = True
        Me.gvAmount.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gvAmount.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvAmount.AppearanceHeader.Options.UseFont = True
        Me.gvAmount.AppearanceHeader.Options.UseTextOptions = True
        Me.gvAmount.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvAmount.Caption = "gvAmount"
        Me.gvAmount.DisplayFormat.FormatString = "N2"
        Me.gvAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvAmount.FieldName = "Amount"
        Me.gvAmount.MinWidth = 24
        Me.gvAmount.Name = "gvAmount"
        Me.gvAmount.OptionsColumn.AllowEdit = False
        Me.gvAmount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Amount", "SUM={0:0.##}")})
        Me.gvAmount.Visible = True
        Me.gvAmount.VisibleIndex = 6
        Me.gvAmount.Width = 94
        '
        'gvType
        '
        Me.gvType.AppearanceCell.Options.UseTextOptions = True
        Me.gvType.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvType.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvType.AppearanceHeader.Options.UseFont = True
        Me.gvType.AppearanceHeader.Options.UseTextOptions = True
        Me.gvType.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvType.Caption = "gvType"
        Me.gvType.FieldName = "Type"
        Me.gvType.MinWidth = 24
        Me.gvType.Name = "gvType"
        Me.gvType.OptionsColumn.AllowEdit = False
        Me.gvType.Visible = True
        Me.gvType.VisibleIndex = 7
        Me.gvType.Width = 94
        '
        'gvRemark
        '
        Me.gvRemark.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvRemark.AppearanceHeader.Options.UseFont = True
        Me.gvRemark.AppearanceHeader.Options.UseTextOptions = True
        Me.gvRemark.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvRemark.Caption = "gvRemark"
        Me.gvRemark.FieldName = "Remark"
        Me.gvRemark.MinWidth = 23
        Me.gvRemark.Name = "gvRemark"
        Me.gvRemark.OptionsColumn.AllowEdit = False
        Me.gvRemark.Visible = True
        Me.gvRemark.VisibleIndex = 8
        Me.gvRemark.Width = 87
        '
        'gvInactive
        '
        Me.gvInactive.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvInactive.AppearanceHeader.Options.UseFont = True
        Me.gvInactive.Caption = "Inactive"
        Me.gvInactive.FieldName = "Inactive"
        Me.gvInactive.MinWidth = 23
        Me.gvInactive.Name = "gvInactive"
        Me.gvInactive.OptionsColumn.AllowEdit = False
        Me.gvInactive.Visible = True
        Me.gvInactive.VisibleIndex = 9
        Me.gvInactive.Width = 87
        '
        'gvqTempTrnID
        '
        Me.gvqTempTrnID.Caption = "gvqTempTrnID"
        Me.gvqTempTrnID.FieldName = "qTempTrnID"
        Me.gvqTempTrnID.MinWidth = 23
        Me.gvqTempTrnID.Name = "gvqTempTrnID"
        Me.gvqTempTrnID.Width = 87
        '
        'gvqBatchID
        '
        Me.gvqBatchID.AppearanceCell.Options.UseTextOptions = True
        Me.gvqBatchID.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvqBatchID.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvqBatchID.AppearanceHeader.Options.UseFont = True
        Me.gvqBatchID.AppearanceHeader.Options.UseTextOptions = True
        Me.gvqBatchID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvqBatchID.Caption = "gvqBatchID"
        Me.gvqBatchID.FieldName = "qBatchID"
        Me.gvqBatchID.MinWidth = 23
        Me.gvqBatchID.Name = "gvqBatchID"
        Me.gvqBatchID.OptionsColumn.AllowEdit = False
        Me.gvqBatchID.Width = 87
        '
        'gvExpMngFee
        '
        Me.gvExpMngFee.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvExpMngFee.AppearanceCell.Options.UseBackColor = True
        Me.gvExpMngFee.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvExpMngFee.AppearanceHeader.Options.UseFont = True
        Me.gvExpMngFee.AppearanceHeader.Options.UseTextOptions = True
        Me.gvExpMngFee.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvExpMngFee.Caption = "gvExpMngFee"
        Me.gvExpMngFee.FieldName = "ExpMngFee"
        Me.gvExpMngFee.MinWidth = 23
        Me.gvExpMngFee.Name = "gvExpMngFee"
        Me.gvExpMngFee.Width = 87
        '
        'gvCustFee
        '
        Me.gvCustFee.Caption = "gvCustFee"
        Me.gvCustFee.FieldName = "ExpCustFee"
        Me.gvCustFee.MinWidth = 23
        Me.gvCustFee.Name = "gvCustFee"
        '
        'gvExpPerformanceFee
        '
        Me.gvExpPerformanceFee.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvExpPerformanceFee.AppearanceCell.Options.UseBackColor = True
        Me.gvExpPerformanceFee.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvExpPerformanceFee.AppearanceHeader.Options.UseFont = True
        Me.gvExpPerformanceFee.AppearanceHeader.Options.UseTextOptions = True
        Me.gvExpPerformanceFee.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvExpPerformanceFee.Caption = "gvExpPerformanceFee"
        Me.gvExpPerformanceFee.FieldName = "ExpPerformanceFee"
        Me.gvExpPerformanceFee.MinWidth = 23
        Me.gvExpPerformanceFee.Name = "gvExpPerformanceFee"
        Me.gvExpPerformanceFee.Width = 87
        '
        'gvExpBankCharges
        '
        Me.gvExpBankCharges.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvExpBankCharges.AppearanceCell.Options.UseBackColor = True
        Me.gvExpBankCharges.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvExpBankCharges.AppearanceHeader.Options.UseFont = True
        Me.gvExpBankCharges.AppearanceHeader.Options.UseTextOptions = True
        Me.gvExpBankCharges.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvExpBankCharges.Caption = "gvExpBankCharges"
        Me.gvExpBankCharges.FieldName = "ExpBankCharges"
        Me.gvExpBankCharges.MinWidth = 23
        Me.gvExpBankCharges.Name = "gvExpBankCharges"
        Me.gvExpBankCharges.Width = 87
        '
        'gvProcessDate
        '
        Me.gvProcessDate.AppearanceCell.Options.UseTextOptions = True
        Me.gvProcessDate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvProcessDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvProcessDate.AppearanceHeader.Options.UseFont = True
        Me.gvProcessDate.AppearanceHeader.Options.UseTextOptions = True
        Me.gvProcessDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvProcessDate.Caption = "Sold Off Date"
        Me.gvProcessDate.FieldName = "ProcessDate"
        Me.gvProcessDate.MinWidth = 23
        Me.gvProcessDate.Name = "gvProcessDate"
        Me.gvProcessDate.OptionsColumn.AllowEdit = False
        Me.gvProcessDate.Width = 87
        '
        'gvReportDateOne
        '
        Me.gvReportDateOne.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvReportDateOne.AppearanceCell.Options.UseBackColor = True
        Me.gvReportDateOne.AppearanceCell.Options.UseTextOptions = True
        Me.gvReportDateOne.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvReportDateOne.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvReportDateOne.AppearanceHeader.Options.UseFont = True
        Me.gvReportDateOne.AppearanceHeader.Options.UseTextOptions = True
        Me.gvReportDateOne.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvReportDateOne.Caption = "gvReportDateOne"
        Me.gvReportDateOne.FieldName = "ReportDateOne"
        Me.gvReportDateOne.MinWidth = 23
        Me.gvReportDateOne.Name = "gvReportDateOne"
        Me.gvReportDateOne.Width = 87
        '
        'gvReportDateTwo
        '
        Me.gvReportDateTwo.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvReportDateTwo.AppearanceCell.Options.UseBackColor = True
        Me.gvReportDateTwo.AppearanceCell.Options.UseTextOptions = True
        Me.gvReportDateTwo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvReportDateTwo.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvReportDateTwo.AppearanceHeader.Options.UseFont = True
        Me.gvReportDateTwo.AppearanceHeader.Options.UseTextOptions = True
        Me.gvReportDateTwo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvReportDateTwo.Caption = "gvReportDateTwo"
        Me.gvReportDateTwo.FieldName = "ReportDateTwo"
        Me.gvReportDateTwo.MinWidth = 23
        Me.gvReportDateTwo.Name = "gvReportDateTwo"
        Me.gvReportDateTwo.Width = 87
        '
        'gvChequeNo
        '
        Me.gvChequeNo.AppearanceCell.BackColor = System.Drawing.Color.Transparent
        Me.gvChequeNo.AppearanceCell.Options.UseBackColor = True
        Me.gvChequeNo.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvChequeNo.AppearanceHeader.Options.UseFont = True
        Me.gvChequeNo.AppearanceHeader.Options.UseTextOptions = True
        Me.gvChequeNo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvChequeNo.Caption = "Cheque No"
        Me.gvChequeNo.FieldName = "ChequeNo"
        Me.gvChequeNo.MinWidth = 23
        Me.gvChequeNo.Name = "gvChequeNo"
        Me.gvChequeNo.OptionsColumn.AllowEdit = False
        Me.gvChequeNo.Width = 87
        '
        'gvChequeDate
        '
        Me.gvChequeDate.AppearanceCell.BackColor = System.Drawing.Color.Transparent
        Me.gvChequeDate.AppearanceCell.Options.UseBackColor = True
        Me.gvChequeDate.AppearanceCell.Options.UseTextOptions = True
        Me.gvChequeDate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvChequeDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvChequeDate.AppearanceHeader.Options.UseFont = True
        Me.gvChequeDate.AppearanceHeader.Options.UseTextOptions = True
        Me.gvChequeDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvChequeDate.Caption = "Cheque Date"
        Me.gvChequeDate.FieldName = "ChequeDate"
        Me.gvChequeDate.MinWidth = 23
        Me.gvChequeDate.Name = "gvChequeDate"
        Me.gvChequeDate.OptionsColumn.AllowEdit = False
        Me.gvChequeDate.Width = 87
        '
        'gvPayCurr
        '
        Me.gvPayCurr.AppearanceCell.Options.UseTextOptions = True
        Me.gvPayCurr.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvPayCurr.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvPayCurr.AppearanceHeader.Options.UseFont = True
        Me.gvPayCurr.Caption = "PayCurr"
        Me.gvPayCurr.FieldName = "PayCurr"
        Me.gvPayCurr.MinWidth = 23
        Me.gvPayCurr.Name = "gvPayCurr"
        Me.gvPayCurr.OptionsColumn.AllowEdit = False
        Me.gvPayCurr.Width = 87
        '
        'gvExpMaintenanceFee
        '
        Me.gvExpMaintenanceFee.Caption = "gvExpMaintenanceFee"
        Me.gvExpMaintenanceFee.FieldName = "ExpMaintenanceFee"
        Me.gvExpMaintenanceFee.MinWidth = 23
        Me.gvExpMaintenanceFee.Name = "gvExpMaintenanceFee"
        Me.gvExpMaintenanceFee.Width = 87
        '
        'gvExpWrapFee
        '
        Me.gvExpWrapFee.Caption = "gvExpWrapFee"
        Me.gvExpWrapFee.FieldName = "ExpWrapFee"
        Me.gvExpWrapFee.MinWidth = 23
        Me.gvExpWrapFee.Name = "gvExpWrapFee"
        Me.gvExpWrapFee.Width = 87
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.PanelControl5)
        Me.PanelControl2.Controls.Add(Me.btnRemove)
        Me.PanelControl2.Controls.Add(Me.btnSave)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(2, 2)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(652, 97)
        Me.PanelControl2.TabIndex = 13
        '
        'PanelControl5
        '
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.ceSelectAll)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl5.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(212, 97)
        Me.PanelControl5.TabIndex = 10
        '
        'ceSelectAll
        '
        Me.ceSelectAll.Location = New System.Drawing.Point(34, 69)
        Me.ceSelectAll.Name = "ceSelectAll"
        Me.ceSelectAll.Properties.Caption = "ceEditAll"
        Me.ceSelectAll.Size = New System.Drawing.Size(87, 21)
        Me.ceSelectAll.TabIndex = 0
        '
        'btnRemove
        '
        Me.btnRemove.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnRemove.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnRemove.ImageOptions.Image = CType(resources.GetObject("btnRemove.ImageOptions.Image"), System.Drawing.Image)
        Me.btnRemove.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnRemove.Location = New System.Drawing.Point(312, 0)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(170, 97)
        Me.btnRemove.TabIndex = 9
        Me.btnRemove.Text = "btnRemove"
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnSave.Location = New System.Drawing.Point(482, 0)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(170, 97)
        Me.btnSave.TabIndex = 8
        Me.btnSave.Text = "btnSave"
        '
        'UCRPIPAMWithdrawalProcess
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.DockPanel1)
        Me.Name = "UCRPIPAMWithdrawalProcess"
        Me.Size = New System.Drawing.Size(1197, 883)
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DockPanel1.ResumeLayout(False)
        Me.DockPanel1_Container.ResumeLayout(False)
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.XtraScrollableControl1.ResumeLayout(False)
        Me.XtraScrollableControl1.PerformLayout()
        CType(Me.ceWithdrawalFlag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceInactive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPayCurr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSettCurr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRemark.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rgType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpNotificationDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpNotificationDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFundName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.XtraTabPage5.ResumeLayout(False)
        Me.XtraTabPage5.PerformLayout()
        Me.XtraTabPage3.ResumeLayout(False)
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.cmbBatch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        Me.XtraScrollableControl2.ResumeLayout(False)
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        Me.GroupControl4.PerformLayout()
        CType(Me.cmbEnquiryBatch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage4.ResumeLayout(False)
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl5.ResumeLayout(False)
        Me.XtraScrollableControl3.ResumeLayout(False)
        Me.XtraScrollableControl3.PerformLayout()
        CType(Me.cmbPrintBatch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.gcCapital, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvCapital, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.ceSelectAll.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
