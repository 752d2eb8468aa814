Partial Class UCRPCshNorrotorCashProcess
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UCRPCshNorrotorCashProcess))
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.cePlacement = New DevExpress.XtraEditors.CheckEdit()
        Me.ceXenosPlacement = New DevExpress.XtraEditors.CheckEdit()
        Me.ceXenosMaturity = New DevExpress.XtraEditors.CheckEdit()
        Me.btnErrorHistory = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.btnMapping = New DevExpress.XtraEditors.SimpleButton()
        Me.lblStartRow = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblStep3 = New DevExpress.XtraEditors.LabelControl()
        Me.btnGenerate = New DevExpress.XtraEditors.SimpleButton()
        Me.lblStep2_2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblStep2_1 = New DevExpress.XtraEditors.LabelControl()
        Me.btnUpload = New DevExpress.XtraEditors.SimpleButton()
        Me.lblStep1_2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblStep1_1 = New DevExpress.XtraEditors.LabelControl()
        Me.btnImport = New DevExpress.XtraEditors.SimpleButton()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.cmbStartRow = New DevExpress.XtraEditors.CalcEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.SplitContainerControl2 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.GCUpload = New DevExpress.XtraGrid.GridControl()
        Me.GVUpload = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcSelect = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcProcess = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcqMasterID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcFlag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcqFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcqCurrencyCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcFIbank = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcqCPCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcTenor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcValueDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcMaturityDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcUnitFaceValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.gcInterestRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcInterestAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcMaturityPrinciple = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcMaturityProfit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcRemarks = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.gcXenosMaturity = New DevExpress.XtraGrid.GridControl()
        Me.gvXenosMaturity = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lbMsg = New DevExpress.XtraEditors.ListBoxControl()
        Me.gcXenosPlacement = New DevExpress.XtraGrid.GridControl()
        Me.gvXenosPlacement = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn25 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn26 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn27 = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.cePlacement.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceXenosPlacement.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceXenosMaturity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStartRow.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.SplitContainerControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl2.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.GCUpload, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GVUpload, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.gcXenosMaturity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvXenosMaturity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.lbMsg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcXenosPlacement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvXenosPlacement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.PanelControl2)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.PanelControl1)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1267, 797)
        Me.SplitContainerControl1.SplitterPosition = 352
        Me.SplitContainerControl1.TabIndex = 0
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.cePlacement)
        Me.PanelControl2.Controls.Add(Me.ceXenosPlacement)
        Me.PanelControl2.Controls.Add(Me.ceXenosMaturity)
        Me.PanelControl2.Controls.Add(Me.btnErrorHistory)
        Me.PanelControl2.Controls.Add(Me.LabelControl3)
        Me.PanelControl2.Controls.Add(Me.btnMapping)
        Me.PanelControl2.Controls.Add(Me.lblStartRow)
        Me.PanelControl2.Controls.Add(Me.LabelControl1)
        Me.PanelControl2.Controls.Add(Me.lblStep3)
        Me.PanelControl2.Controls.Add(Me.btnGenerate)
        Me.PanelControl2.Controls.Add(Me.lblStep2_2)
        Me.PanelControl2.Controls.Add(Me.lblStep2_1)
        Me.PanelControl2.Controls.Add(Me.btnUpload)
        Me.PanelControl2.Controls.Add(Me.lblStep1_2)
        Me.PanelControl2.Controls.Add(Me.lblStep1_1)
        Me.PanelControl2.Controls.Add(Me.btnImport)
        Me.PanelControl2.Controls.Add(Me.TextEdit1)
        Me.PanelControl2.Controls.Add(Me.cmbStartRow)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(352, 797)
        Me.PanelControl2.TabIndex = 0
        '
        'cePlacement
        '
        Me.cePlacement.Location = New System.Drawing.Point(47, 264)
        Me.cePlacement.Name = "cePlacement"
        Me.cePlacement.Properties.Caption = "Front Office"
        Me.cePlacement.Size = New System.Drawing.Size(136, 21)
        Me.cePlacement.TabIndex = 49
        '
        'ceXenosPlacement
        '
        Me.ceXenosPlacement.Location = New System.Drawing.Point(203, 237)
        Me.ceXenosPlacement.Name = "ceXenosPlacement"
        Me.ceXenosPlacement.Properties.Caption = "Back Office"
        Me.ceXenosPlacement.Size = New System.Drawing.Size(128, 21)
        Me.ceXenosPlacement.TabIndex = 48
        '
        'ceXenosMaturity
        '
        Me.ceXenosMaturity.Location = New System.Drawing.Point(47, 237)
        Me.ceXenosMaturity.Name = "ceXenosMaturity"
        Me.ceXenosMaturity.Properties.Caption = "Xenos Maturity"
        Me.ceXenosMaturity.Size = New System.Drawing.Size(128, 21)
        Me.ceXenosMaturity.TabIndex = 3
        '
        'btnErrorHistory
        '
        Me.btnErrorHistory.ImageOptions.Image = CType(resources.GetObject("btnErrorHistory.ImageOptions.Image"), System.Drawing.Image)
        Me.btnErrorHistory.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnErrorHistory.Location = New System.Drawing.Point(260, 160)
        Me.btnErrorHistory.Name = "btnErrorHistory"
        Me.btnErrorHistory.Size = New System.Drawing.Size(42, 61)
        Me.btnErrorHistory.TabIndex = 47
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(36, 662)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(264, 16)
        Me.LabelControl3.TabIndex = 46
        Me.LabelControl3.Text = "Please click to Map Fund, CP and Xenos Code."
        '
        'btnMapping
        '
        Me.btnMapping.ImageOptions.Image = CType(resources.GetObject("btnMapping.ImageOptions.Image"), System.Drawing.Image)
        Me.btnMapping.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnMapping.Location = New System.Drawing.Point(94, 685)
        Me.btnMapping.Name = "btnMapping"
        Me.btnMapping.Size = New System.Drawing.Size(146, 81)
        Me.btnMapping.TabIndex = 45
        Me.btnMapping.Text = "btnMapping"
        '
        'lblStartRow
        '
        Me.lblStartRow.Location = New System.Drawing.Point(47, 776)
        Me.lblStartRow.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblStartRow.Name = "lblStartRow"
        Me.lblStartRow.Size = New System.Drawing.Size(129, 16)
        Me.lblStartRow.TabIndex = 26
        Me.lblStartRow.Text = "Upload File Start Row:"
        Me.lblStartRow.Visible = False
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(90, 513)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(159, 16)
        Me.LabelControl1.TabIndex = 24
        Me.LabelControl1.Text = " to generate the upload file."
        '
        'lblStep3
        '
        Me.lblStep3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblStep3.Appearance.Options.UseFont = True
        Me.lblStep3.Location = New System.Drawing.Point(68, 495)
        Me.lblStep3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblStep3.Name = "lblStep3"
        Me.lblStep3.Size = New System.Drawing.Size(200, 16)
        Me.lblStep3.TabIndex = 23
        Me.lblStep3.Text = "Please click Generate Xenos button"
        '
        'btnGenerate
        '
        Me.btnGenerate.ImageOptions.Image = CType(resources.GetObject("btnGenerate.ImageOptions.Image"), System.Drawing.Image)
        Me.btnGenerate.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnGenerate.Location = New System.Drawing.Point(94, 537)
        Me.btnGenerate.Name = "btnGenerate"
        Me.btnGenerate.Size = New System.Drawing.Size(146, 81)
        Me.btnGenerate.TabIndex = 3
        Me.btnGenerate.Text = "btnGenerate"
        '
        'lblStep2_2
        '
        Me.lblStep2_2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblStep2_2.Appearance.Options.UseFont = True
        Me.lblStep2_2.Location = New System.Drawing.Point(36, 340)
        Me.lblStep2_2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblStep2_2.Name = "lblStep2_2"
        Me.lblStep2_2.Size = New System.Drawing.Size(280, 16)
        Me.lblStep2_2.TabIndex = 20
        Me.lblStep2_2.Text = "Please click Upload button to upload to database."
        '
        'lblStep2_1
        '
        Me.lblStep2_1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblStep2_1.Appearance.Options.UseFont = True
        Me.lblStep2_1.Location = New System.Drawing.Point(77, 321)
        Me.lblStep2_1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblStep2_1.Name = "lblStep2_1"
        Me.lblStep2_1.Size = New System.Drawing.Size(204, 16)
        Me.lblStep2_1.TabIndex = 19
        Me.lblStep2_1.Text = "After checking the data in gridviews"
        '
        'btnUpload
        '
        Me.btnUpload.ImageOptions.Image = CType(resources.GetObject("btnUpload.ImageOptions.Image"), System.Drawing.Image)
        Me.btnUpload.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnUpload.Location = New System.Drawing.Point(94, 381)
        Me.btnUpload.Name = "btnUpload"
        Me.btnUpload.Size = New System.Drawing.Size(146, 81)
        Me.btnUpload.TabIndex = 2
        Me.btnUpload.Text = "btnUpload"
        '
        'lblStep1_2
        '
        Me.lblStep1_2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblStep1_2.Appearance.Options.UseFont = True
        Me.lblStep1_2.Location = New System.Drawing.Point(89, 127)
        Me.lblStep1_2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblStep1_2.Name = "lblStep1_2"
        Me.lblStep1_2.Size = New System.Drawing.Size(161, 16)
        Me.lblStep1_2.TabIndex = 17
        Me.lblStep1_2.Text = "in selected folder to system."
        '
        'lblStep1_1
        '
        Me.lblStep1_1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblStep1_1.Appearance.Options.UseFont = True
        Me.lblStep1_1.Location = New System.Drawing.Point(47, 107)
        Me.lblStep1_1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblStep1_1.Name = "lblStep1_1"
        Me.lblStep1_1.Size = New System.Drawing.Size(265, 16)
        Me.lblStep1_1.TabIndex = 16
        Me.lblStep1_1.Text = "Kindly click Import button to import all the files"
        '
        'btnImport
        '
        Me.btnImport.ImageOptions.Image = CType(resources.GetObject("btnImport.ImageOptions.Image"), System.Drawing.Image)
        Me.btnImport.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnImport.Location = New System.Drawing.Point(94, 150)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(146, 81)
        Me.btnImport.TabIndex = 1
        Me.btnImport.Text = "btnImport"
        '
        'TextEdit1
        '
        Me.TextEdit1.EditValue = "Norrotor Cash Processing"
        Me.TextEdit1.Location = New System.Drawing.Point(36, 36)
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 15.0!)
        Me.TextEdit1.Properties.Appearance.Options.UseFont = True
        Me.TextEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TextEdit1.Size = New System.Drawing.Size(295, 34)
        Me.TextEdit1.TabIndex = 44
        '
        'cmbStartRow
        '
        Me.cmbStartRow.Location = New System.Drawing.Point(195, 773)
        Me.cmbStartRow.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbStartRow.Name = "cmbStartRow"
        Me.cmbStartRow.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmbStartRow.Properties.Appearance.Options.UseBackColor = True
        Me.cmbStartRow.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbStartRow.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.cmbStartRow.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbStartRow.Size = New System.Drawing.Size(86, 22)
        Me.cmbStartRow.TabIndex = 0
        Me.cmbStartRow.Visible = False
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.SplitContainerControl2)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(903, 797)
        Me.PanelControl1.TabIndex = 0
        '
        'SplitContainerControl2
        '
        Me.SplitContainerControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl2.Horizontal = False
        Me.SplitContainerControl2.Location = New System.Drawing.Point(2, 2)
        Me.SplitContainerControl2.Name = "SplitContainerControl2"
        '
        'SplitContainerControl2.Panel1
        '
        Me.SplitContainerControl2.Panel1.Controls.Add(Me.PanelControl3)
        Me.SplitContainerControl2.Panel1.Text = "Panel1"
        '
        'SplitContainerControl2.Panel2
        '
        Me.SplitContainerControl2.Panel2.Controls.Add(Me.Panel1)
        Me.SplitContainerControl2.Panel2.Text = "Panel2"
        Me.SplitContainerControl2.Size = New System.Drawing.Size(899, 793)
        Me.SplitContainerControl2.SplitterPosition = 509
        Me.SplitContainerControl2.TabIndex = 5
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.XtraTabControl1)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(899, 509)
        Me.PanelControl3.TabIndex = 4
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(2, 2)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(895, 505)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2, Me.XtraTabPage3})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.GCUpload)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(893, 477)
        Me.XtraTabPage1.Text = "Front Office"
        '
        'GCUpload
        '
        Me.GCUpload.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GCUpload.Location = New System.Drawing.Point(0, 0)
        Me.GCUpload.MainView = Me.GVUpload
        Me.GCUpload.Name = "GCUpload"
        Me.GCUpload.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1})
        Me.GCUpload.Size = New System.Drawing.Size(893, 477)
        Me.GCUpload.TabIndex = 1
        Me.GCUpload.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GVUpload})
        '
        'GVUpload
        '
        Me.GVUpload.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcSelect, Me.gcProcess, Me.gcqMasterID, Me.gcFlag, Me.gcqFundCode, Me.gcqCurrencyCode, Me.gcFIbank, Me.gcqCPCode, Me.gcTenor, Me.gcTradeDate, Me.gcValueDate, Me.gcMaturityDate, Me.gcUnitFaceValue, Me.gcInterestRate, Me.gcInterestAmount, Me.gcMaturityPrinciple, Me.gcMaturityProfit, Me.gcRemarks})
        Me.GVUpload.GridControl = Me.GCUpload
        Me.GVUpload.Name = "GVUpload"
        Me.GVUpload.OptionsView.ShowGroupPanel = False
        '
        'gcSelect
        '
        Me.gcSelect.Caption = "Select"
        Me.gcSelect.FieldName = "Select"
        Me.gcSelect.MinWidth = 25
        Me.gcSelect.Name = "gcSelect"
        Me.gcSelect.Visible = True
        Me.gcSelect.VisibleIndex = 0
        Me.gcSelect.Width = 94
        '
        'gcProcess
        '
        Me.gcProcess.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gcProcess.AppearanceCell.Options.UseBackColor = True
        Me.gcProcess.Caption = "Process"
        Me.gcProcess.FieldName = "Process"
        Me.gcProcess.MinWidth = 25
        Me.gcProcess.Name = "gcProcess"
        Me.gcProcess.OptionsColumn.AllowEdit = False
        Me.gcProcess.Visible = True
        Me.gcProcess.VisibleIndex = 1
        Me.gcProcess.Width = 94
        '
        'gcqMasterID
        '
        Me.gcqMasterID.Caption = "Upliftment ID"
        Me.gcqMasterID.FieldName = "qMasterID"
        Me.gcqMasterID.MinWidth = 25
        Me.gcqMasterID.Name = "gcqMasterID"
        Me.gcqMasterID.OptionsColumn.AllowEdit = False
        Me.gcqMasterID.Visible = True
        Me.gcqMasterID.VisibleIndex = 2
        Me.gcqMasterID.Width = 94
        '
        'gcFlag
        '
        Me.gcFlag.Caption = "Flag"
        Me.gcFlag.FieldName = "Flag"
        Me.gcFlag.MinWidth = 25
        Me.gcFlag.Name = "gcFlag"
        Me.gcFlag.OptionsColumn.AllowEdit = False
        Me.gcFlag.Visible = True
        Me.gcFlag.VisibleIndex = 3
        Me.gcFlag.Width = 94
        '
        'gcqFundCode
        '
        Me.gcqFundCode.Caption = "Fund Code"
        Me.gcqFundCode.FieldName = "qFundCode"
        Me.gcqFundCode.MinWidth = 25
        Me.gcqFundCode.Name = "gcqFundCode"
        Me.gcqFundCode.OptionsColumn.AllowEdit = False
        Me.gcqFundCode.Visible = True
        Me.gcqFundCode.VisibleIndex = 4
        Me.gcqFundCode.Width = 94
        '
        'gcqCurrencyCode
        '
        Me.gcqCurrencyCode.Caption = "Currency"
        Me.gcqCurrencyCode.FieldName = "qCurrencyCode"
        Me.gcqCurrencyCode.MinWidth = 25
        Me.gcqCurrencyCode.Name = "gcqCurrencyCode"
        Me.gcqCurrencyCode.OptionsColumn.AllowEdit = False
        Me.gcqCurrencyCode.Visible = True
        Me.gcqCurrencyCode.VisibleIndex = 5
        Me.gcqCurrencyCode.Width = 94
        '
        'gcFIbank
        '
        Me.gcFIbank.Caption = "FI Bank"
        Me.gcFIbank.FieldName = "FIBank"
        Me.gcFIbank.MinWidth = 25
        Me.gcFIbank.Name = "gcFIbank"
        Me.gcFIbank.OptionsColumn.AllowEdit = False
        Me.gcFIbank.Visible = True
        Me.gcFIbank.VisibleIndex = 6
        Me.gcFIbank.Width = 94
        '
        'gcqCPCode
        '
        Me.gcqCPCode.Caption = "FI Code"
        Me.gcqCPCode.FieldName = "qCPCode"
        Me.gcqCPCode.MinWidth = 25
        Me.gcqCPCode.Name = "gcqCPCode"
        Me.gcqCPCode.OptionsColumn.AllowEdit = False
        Me.gcqCPCode.Visible = True
        Me.gcqCPCode.VisibleIndex = 7
        Me.gcqCPCode.Width = 94
        '
        'gcTenor
        '
        Me.gcTenor.Caption = "Tenor"
        Me.gcTenor.FieldName = "Tenor"
        Me.gcTenor.MinWidth = 25
        Me.gcTenor.Name = "gcTenor"
        Me.gcTenor.OptionsColumn.AllowEdit = False
        Me.gcTenor.Visible = True
        Me.gcTenor.VisibleIndex = 8
        Me.gcTenor.Width = 94
        '
        'gcTradeDate
        '
        Me.gcTradeDate.Caption = "Trade Date"
        Me.gcTradeDate.FieldName = "TradeDate"
        Me.gcTradeDate.MinWidth = 25
        Me.gcTradeDate.Name = "gcTradeDate"
        Me.gcTradeDate.OptionsColumn.AllowEdit = False
        Me.gcTradeDate.Visible = True
        Me.gcTradeDate.VisibleIndex = 9
        Me.gcTradeDate.Width = 94
        '
        'gcValueDate
        '
        Me.gcValueDate.Caption = "Value Date"
        Me.gcValueDate.FieldName = "ValueDate"
        Me.gcValueDate.MinWidth = 25
        Me.gcValueDate.Name = "gcValueDate"
        Me.gcValueDate.OptionsColumn.AllowEdit = False
        Me.gcValueDate.Visible = True
        Me.gcValueDate.VisibleIndex = 10
        Me.gcValueDate.Width = 94
        '
        'gcMaturityDate
        '
        Me.gcMaturityDate.Caption = "Maturity Date"
        Me.gcMaturityDate.FieldName = "MaturityDate"
        Me.gcMaturityDate.MinWidth = 25
        Me.gcMaturityDate.Name = "gcMaturityDate"
        Me.gcMaturityDate.OptionsColumn.AllowEdit = False
        Me.gcMaturityDate.Visible = True
        Me.gcMaturityDate.VisibleIndex = 11
        Me.gcMaturityDate.Width = 94
        '
        'gcUnitFaceValue
        '
        Me.gcUnitFaceValue.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gcUnitFaceValue.AppearanceCell.Options.UseBackColor = True
        Me.gcUnitFaceValue.Caption = "Amount"
        Me.gcUnitFaceValue.ColumnEdit = Me.RepositoryItemCalcEdit1
        Me.gcUnitFaceValue.DisplayFormat.FormatString = "n2"
        Me.gcUnitFaceValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.gcUnitFaceValue.FieldName = "UnitFaceValue"
        Me.gcUnitFaceValue.MinWidth = 25
        Me.gcUnitFaceValue.Name = "gcUnitFaceValue"
        Me.gcUnitFaceValue.Visible = True
        Me.gcUnitFaceValue.VisibleIndex = 12
        Me.gcUnitFaceValue.Width = 94
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'gcInterestRate
        '
        Me.gcInterestRate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gcInterestRate.AppearanceCell.Options.UseBackColor = True
        Me.gcInterestRate.Caption = "Interest Rate"
        Me.gcInterestRate.ColumnEdit = Me.RepositoryItemCalcEdit1
        Me.gcInterestRate.DisplayFormat.FormatString = "n4"
        Me.gcInterestRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.gcInterestRate.FieldName = "InterestRate"
        Me.gcInterestRate.MinWidth = 25
        Me.gcInterestRate.Name = "gcInterestRate"
        Me.gcInterestRate.Visible = True
        Me.gcInterestRate.VisibleIndex = 13
        Me.gcInterestRate.Width = 94
        '
        'gcInterestAmount
        '
        Me.gcInterestAmount.Caption = "Interest Amount"
        Me.gcInterestAmount.DisplayFormat.FormatString = "n2"
        Me.gcInterestAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.gcInterestAmount.FieldName = "InterestAmount"
        Me.gcInterestAmount.MinWidth = 25
        Me.gcInterestAmount.Name = "gcInterestAmount"
        Me.gcInterestAmount.OptionsColumn.AllowEdit = False
        Me.gcInterestAmount.Visible = True
        Me.gcInterestAmount.VisibleIndex = 14
        Me.gcInterestAmount.Width = 94
        '
        'gcMaturityPrinciple
        '
        Me.gcMaturityPrinciple.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gcMaturityPrinciple.AppearanceCell.Options.UseBackColor = True
        Me.gcMaturityPrinciple.Caption = "Maturity Principle"
        Me.gcMaturityPrinciple.ColumnEdit = Me.RepositoryItemCalcEdit1
        Me.gcMaturityPrinciple.DisplayFormat.FormatString = "n2"
        Me.gcMaturityPrinciple.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.gcMaturityPrinciple.FieldName = "MaturityPrinciple"
        Me.gcMaturityPrinciple.MinWidth = 25
        Me.gcMaturityPrinciple.Name = "gcMaturityPrinciple"
        Me.gcMaturityPrinciple.Visible = True
        Me.gcMaturityPrinciple.VisibleIndex = 15
        Me.gcMaturityPrinciple.Width = 94
        '
        'gcMaturityProfit
        '
        Me.gcMaturityProfit.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gcMaturityProfit.AppearanceCell.Options.UseBackColor = True
        Me.gcMaturityProfit.Caption = "Maturity Profit"
        Me.gcMaturityProfit.ColumnEdit = Me.RepositoryItemCalcEdit1
        Me.gcMaturityProfit.DisplayFormat.FormatString = "n2"
        Me.gcMaturityProfit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.gcMaturityProfit.FieldName = "MaturityProfit"
        Me.gcMaturityProfit.MinWidth = 25
        Me.gcMaturityProfit.Name = "gcMaturityProfit"
        Me.gcMaturityProfit.Visible = True
        Me.gcMaturityProfit.VisibleIndex = 16
        Me.gcMaturityProfit.Width = 94
        '
        'gcRemarks
        '
        Me.gcRemarks.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gcRemarks.AppearanceCell.Options.UseBackColor = True
        Me.gcRemarks.Caption = "Remarks"
        Me.gcRemarks.FieldName = "Remarks"
        Me.gcRemarks.MinWidth = 25
        Me.gcRemarks.Name = "gcRemarks"
        Me.gcRemarks.Visible = True
        Me.gcRemarks.VisibleIndex = 17
        Me.gcRemarks.Width = 94
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.gcXenosMaturity)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(893, 477)
        Me.XtraTabPage2.Text = "Xenos Maturity"
        '
        'gcXenosMaturity
        '
        Me.gcXenosMaturity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcXenosMaturity.Location = New System.Drawing.Point(0, 0)
        Me.gcXenosMaturity.MainView = Me.gvXenosMaturity
        Me.gcXenosMaturity.Name = "gcXenosMaturity"
        Me.gcXenosMaturity.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit2})
        Me.gcXenosMaturity.Size = New System.Drawing.Size(893, 477)
        Me.gcXenosMaturity.TabIndex = 2
        Me.gcXenosMaturity.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvXenosMaturity})
        '
        'gvXenosMaturity
        '
        Me.gvXenosMaturity.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn8, Me.GridColumn10, Me.GridColumn11, Me.GridColumn12, Me.GridColumn13, Me.GridColumn14, Me.GridColumn15, Me.GridColumn18})
        Me.gvXenosMaturity.GridControl = Me.gcXenosMaturity
        Me.gvXenosMaturity.Name = "gvXenosMaturity"
        Me.gvXenosMaturity.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Select"
        Me.GridColumn1.FieldName = "Select"
        Me.GridColumn1.MinWidth = 25
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 94
        '
        'GridColumn2
        '
        Me.GridColumn2.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridColumn2.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn2.Caption = "Process"
        Me.GridColumn2.FieldName = "Process"
        Me.GridColumn2.MinWidth = 25
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 94
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Flag"
        Me.GridColumn4.FieldName = "Flag"
        Me.GridColumn4.MinWidth = 25
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 2
        Me.GridColumn4.Width = 94
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Fund Code"
        Me.GridColumn5.FieldName = "qFundCode"
        Me.GridColumn5.MinWidth = 25
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 3
        Me.GridColumn5.Width = 94
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Currency"
        Me.GridColumn6.FieldName = "qCurrencyCode"
        Me.GridColumn6.MinWidth = 25
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 4
        Me.GridColumn6.Width = 94
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "FI Code"
        Me.GridColumn8.FieldName = "qCPCode"
        Me.GridColumn8.MinWidth = 25
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.AllowEdit = False
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 5
        Me.GridColumn8.Width = 94
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Trade Date"
        Me.GridColumn10.FieldName = "TradeDate"
        Me.GridColumn10.MinWidth = 25
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.OptionsColumn.AllowEdit = False
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 6
        Me.GridColumn10.Width = 94
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Value Date"
        Me.GridColumn11.FieldName = "ValueDate"
        Me.GridColumn11.MinWidth = 25
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.OptionsColumn.AllowEdit = False
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 7
        Me.GridColumn11.Width = 94
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "Maturity Date"
        Me.GridColumn12.FieldName = "MaturityDate"
        Me.GridColumn12.MinWidth = 25
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.OptionsColumn.AllowEdit = False
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 8
        Me.GridColumn12.Width = 94
        '
        'GridColumn13
        '
        Me.GridColumn13.AppearanceCell.BackColor = System.Drawing.Color.Transparent
        Me.GridColumn13.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn13.Caption = "Amount"
        Me.GridColumn13.ColumnEdit = Me.RepositoryItemCalcEdit2
        Me.GridColumn13.DisplayFormat.FormatString = "n2"
        Me.GridColumn13.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GridColumn13.FieldName = "UnitFaceValue"
        Me.GridColumn13.MinWidth = 25
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.OptionsColumn.AllowEdit = False
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 9
        Me.GridColumn13.Width = 94
        '
        'RepositoryItemCalcEdit2
        '
        Me.RepositoryItemCalcEdit2.AutoHeight = False
        Me.RepositoryItemCalcEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit2.Name = "RepositoryItemCalcEdit2"
        '
        'GridColumn14
        '
        Me.GridColumn14.AppearanceCell.BackColor = System.Drawing.Color.Transparent
        Me.GridColumn14.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn14.Caption = "Interest Rate"
        Me.GridColumn14.ColumnEdit = Me.RepositoryItemCalcEdit2
        Me.GridColumn14.DisplayFormat.FormatString = "n4"
        Me.GridColumn14.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GridColumn14.FieldName = "InterestRate"
        Me.GridColumn14.MinWidth = 25
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.OptionsColumn.AllowEdit = False
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 10
        Me.GridColumn14.Width = 94
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "Interest Amount"
        Me.GridColumn15.DisplayFormat.FormatString = "n2"
        Me.GridColumn15.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GridColumn15.FieldName = "InterestAmount"
        Me.GridColumn15.MinWidth = 25
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.OptionsColumn.AllowEdit = False
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 11
        Me.GridColumn15.Width = 94
        '
        'GridColumn18
        '
        Me.GridColumn18.AppearanceCell.BackColor = System.Drawing.Color.Transparent
        Me.GridColumn18.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn18.Caption = "Remarks"
        Me.GridColumn18.FieldName = "Remarks"
        Me.GridColumn18.MinWidth = 25
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.OptionsColumn.AllowEdit = False
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 12
        Me.GridColumn18.Width = 94
        '
        'XtraTabPage3
        '
        Me.XtraTabPage3.Controls.Add(Me.gcXenosPlacement)
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.Size = New System.Drawing.Size(893, 477)
        Me.XtraTabPage3.Text = "Back Office"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lbMsg)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(899, 272)
        Me.Panel1.TabIndex = 3
        '
        'lbMsg
        '
        Me.lbMsg.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.lbMsg.Appearance.Options.UseFont = True
        Me.lbMsg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbMsg.Location = New System.Drawing.Point(0, 0)
        Me.lbMsg.Name = "lbMsg"
        Me.lbMsg.Size = New System.Drawing.Size(899, 272)
        Me.lbMsg.TabIndex = 2
        '
        'gcXenosPlacement
        '
        Me.gcXenosPlacement.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcXenosPlacement.Location = New System.Drawing.Point(0, 0)
        Me.gcXenosPlacement.MainView = Me.gvXenosPlacement
        Me.gcXenosPlacement.Name = "gcXenosPlacement"
        Me.gcXenosPlacement.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit3})
        Me.gcXenosPlacement.Size = New System.Drawing.Size(893, 477)
        Me.gcXenosPlacement.TabIndex = 3
        Me.gcXenosPlacement.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvXenosPlacement})
        '
        'gvXenosPlacement
        '
        Me.gvXenosPlacement.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn3, Me.GridColumn7, Me.GridColumn9, Me.GridColumn16, Me.GridColumn17, Me.GridColumn19, Me.GridColumn20, Me.GridColumn21, Me.GridColumn22, Me.GridColumn23, Me.GridColumn24, Me.GridColumn25, Me.GridColumn27, Me.GridColumn26})
        Me.gvXenosPlacement.GridControl = Me.gcXenosPlacement
        Me.gvXenosPlacement.Name = "gvXenosPlacement"
        Me.gvXenosPlacement.OptionsView.ShowGroupPanel = False
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Select"
        Me.GridColumn3.FieldName = "Select"
        Me.GridColumn3.MinWidth = 25
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 0
        Me.GridColumn3.Width = 94
        '
        'GridColumn7
        '
        Me.GridColumn7.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridColumn7.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn7.Caption = "Process"
        Me.GridColumn7.FieldName = "Process"
        Me.GridColumn7.MinWidth = 25
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.AllowEdit = False
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 1
        Me.GridColumn7.Width = 94
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Flag"
        Me.GridColumn9.FieldName = "Flag"
        Me.GridColumn9.MinWidth = 25
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.OptionsColumn.AllowEdit = False
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 2
        Me.GridColumn9.Width = 94
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "Fund Code"
        Me.GridColumn16.FieldName = "qFundCode"
        Me.GridColumn16.MinWidth = 25
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.OptionsColumn.AllowEdit = False
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 3
        Me.GridColumn16.Width = 94
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "Currency"
        Me.GridColumn17.FieldName = "qCurrencyCode"
        Me.GridColumn17.MinWidth = 25
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.OptionsColumn.AllowEdit = False
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 4
        Me.GridColumn17.Width = 94
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "FI Code"
        Me.GridColumn19.FieldName = "qCPCode"
        Me.GridColumn19.MinWidth = 25
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.OptionsColumn.AllowEdit = False
        Me.GridColumn19.Visible = True
        Me.GridColumn19.VisibleIndex = 5
        Me.GridColumn19.Width = 94
        '
        'GridColumn20
        '
        Me.GridColumn20.Caption = "Trade Date"
        Me.GridColumn20.FieldName = "TradeDate"
        Me.GridColumn20.MinWidth = 25
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.OptionsColumn.AllowEdit = False
        Me.GridColumn20.Visible = True
        Me.GridColumn20.VisibleIndex = 6
        Me.GridColumn20.Width = 94
        '
        'GridColumn21
        '
        Me.GridColumn21.Caption = "Value Date"
        Me.GridColumn21.FieldName = "ValueDate"
        Me.GridColumn21.MinWidth = 25
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.OptionsColumn.AllowEdit = False
        Me.GridColumn21.Visible = True
        Me.GridColumn21.VisibleIndex = 7
        Me.GridColumn21.Width = 94
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "Maturity Date"
        Me.GridColumn22.FieldName = "MaturityDate"
        Me.GridColumn22.MinWidth = 25
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.OptionsColumn.AllowEdit = False
        Me.GridColumn22.Visible = True
        Me.GridColumn22.VisibleIndex = 8
        Me.GridColumn22.Width = 94
        '
        'GridColumn23
        '
        Me.GridColumn23.AppearanceCell.BackColor = System.Drawing.Color.Transparent
        Me.GridColumn23.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn23.Caption = "Amount"
        Me.GridColumn23.ColumnEdit = Me.RepositoryItemCalcEdit3
        Me.GridColumn23.DisplayFormat.FormatString = "n2"
        Me.GridColumn23.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GridColumn23.FieldName = "UnitFaceValue"
        Me.GridColumn23.MinWidth = 25
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.OptionsColumn.AllowEdit = False
        Me.GridColumn23.Visible = True
        Me.GridColumn23.VisibleIndex = 9
        Me.GridColumn23.Width = 94
        '
        'RepositoryItemCalcEdit3
        '
        Me.RepositoryItemCalcEdit3.AutoHeight = False
        Me.RepositoryItemCalcEdit3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit3.Name = "RepositoryItemCalcEdit3"
        '
        'GridColumn24
        '
        Me.GridColumn24.AppearanceCell.BackColor = System.Drawing.Color.Transparent
        Me.GridColumn24.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn24.Caption = "Interest Rate"
        Me.GridColumn24.ColumnEdit = Me.RepositoryItemCalcEdit3
        Me.GridColumn24.DisplayFormat.FormatString = "n4"
        Me.GridColumn24.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GridColumn24.FieldName = "InterestRate"
        Me.GridColumn24.MinWidth = 25
        Me.GridColumn24.Name = "GridColumn24"
        Me.GridColumn24.OptionsColumn.AllowEdit = False
        Me.GridColumn24.Visible = True
        Me.GridColumn24.VisibleIndex = 10
        Me.GridColumn24.Width = 94
        '
        'GridColumn25
        '
        Me.GridColumn25.Caption = "Interest Amount"
        Me.GridColumn25.DisplayFormat.FormatString = "n2"
        Me.GridColumn25.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GridColumn25.FieldName = "InterestAmount"
        Me.GridColumn25.MinWidth = 25
        Me.GridColumn25.Name = "GridColumn25"
        Me.GridColumn25.OptionsColumn.AllowEdit = False
        Me.GridColumn25.Visible = True
        Me.GridColumn25.VisibleIndex = 11
        Me.GridColumn25.Width = 94
        '
        'GridColumn26
        '
        Me.GridColumn26.AppearanceCell.BackColor = System.Drawing.Color.Transparent
        Me.GridColumn26.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn26.Caption = "Remarks"
        Me.GridColumn26.FieldName = "Remarks"
        Me.GridColumn26.MinWidth = 25
        Me.GridColumn26.Name = "GridColumn26"
        Me.GridColumn26.OptionsColumn.AllowEdit = False
        Me.GridColumn26.Visible = True
        Me.GridColumn26.VisibleIndex = 13
        Me.GridColumn26.Width = 94
        '
        'GridColumn27
        '
        Me.GridColumn27.Caption = "Status"
        Me.GridColumn27.FieldName = "Status"
        Me.GridColumn27.MinWidth = 25
        Me.GridColumn27.Name = "GridColumn27"
        Me.GridColumn27.OptionsColumn.AllowEdit = False
        Me.GridColumn27.Visible = True
        Me.GridColumn27.VisibleIndex = 12
        Me.GridColumn27.Width = 94
        '
        'UCRPCshNorrotorCashProcess
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Name = "UCRPCshNorrotorCashProcess"
        Me.Size = New System.Drawing.Size(1267, 797)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.cePlacement.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceXenosPlacement.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceXenosMaturity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStartRow.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.SplitContainerControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl2.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.GCUpload, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GVUpload, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.gcXenosMaturity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvXenosMaturity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.lbMsg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcXenosPlacement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvXenosPlacement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
