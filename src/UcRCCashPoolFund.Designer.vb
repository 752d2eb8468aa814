<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRCCashPoolFund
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRCCashPoolFund))
        Me.dm = New DevExpress.XtraBars.Docking.DockManager(Me.components)
        Me.DockPanel2 = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel2_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.DockPanel1 = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel1_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.lcAmount = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.ceSelectAll = New DevExpress.XtraEditors.CheckEdit()
        Me.btnRegenerateCF = New DevExpress.XtraEditors.SimpleButton()
        Me.lcUnit = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.lcCashAvailable = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.btnUpload = New DevExpress.XtraEditors.SimpleButton()
        Me.btnLoad = New DevExpress.XtraEditors.SimpleButton()
        Me.lcFundPrice = New DevExpress.XtraEditors.LabelControl()
        Me.lcFundName = New DevExpress.XtraEditors.LabelControl()
        Me.lcFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.gcPoolFund = New DevExpress.XtraGrid.GridControl()
        Me.gvPoolFund = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvFundName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvFundDesc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvFundCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvPricingCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvGroupDesc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvS_Name = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl7 = New DevExpress.XtraEditors.PanelControl()
        Me.gcFund = New DevExpress.XtraGrid.GridControl()
        Me.gvFund = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvSelect = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.gvFundCode2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvFundName2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvqCurrency2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvqCPCode2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvGLBankBalance2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvInflow2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvOutflow2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvCashAvailable = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvUnit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvMarketValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.TextEdit2 = New DevExpress.XtraEditors.TextEdit()
        CType(Me.dm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DockPanel2.SuspendLayout()
        Me.DockPanel1.SuspendLayout()
        Me.DockPanel1_Container.SuspendLayout()
        CType(Me.ceSelectAll.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel1.SuspendLayout()
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel2.SuspendLayout()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.gcPoolFund, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvPoolFund, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl7.SuspendLayout()
        CType(Me.gcFund, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvFund, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dm
        '
        Me.dm.Form = Me
        Me.dm.HiddenPanels.AddRange(New DevExpress.XtraBars.Docking.DockPanel() {Me.DockPanel2})
        Me.dm.RootPanels.AddRange(New DevExpress.XtraBars.Docking.DockPanel() {Me.DockPanel1})
        Me.dm.TopZIndexControls.AddRange(New String() {"DevExpress.XtraBars.BarDockControl", "DevExpress.XtraBars.StandaloneBarDockControl", "System.Windows.Forms.StatusBar", "System.Windows.Forms.MenuStrip", "System.Windows.Forms.StatusStrip", "DevExpress.XtraBars.Ribbon.RibbonStatusBar", "DevExpress.XtraBars.Ribbon.RibbonControl", "DevExpress.XtraBars.Navigation.OfficeNavigationBar", "DevExpress.XtraBars.Navigation.TileNavPane", "DevExpress.XtraBars.TabFormControl", "DevExpress.XtraBars.FluentDesignSystem.FluentDesignFormControl", "DevExpress.XtraBars.ToolbarForm.ToolbarFormControl"})
        '
        'DockPanel2
        '
        Me.DockPanel2.Controls.Add(Me.DockPanel2_Container)
        Me.DockPanel2.Dock = DevExpress.XtraBars.Docking.DockingStyle.Float
        Me.DockPanel2.FloatLocation = New System.Drawing.Point(314, 198)
        Me.DockPanel2.ID = New System.Guid("ee801051-4015-4df7-8836-14a10e6e2925")
        Me.DockPanel2.Location = New System.Drawing.Point(-32779, -32813)
        Me.DockPanel2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DockPanel2.Name = "DockPanel2"
        Me.DockPanel2.OriginalSize = New System.Drawing.Size(200, 200)
        Me.DockPanel2.SavedIndex = 1
        Me.DockPanel2.Size = New System.Drawing.Size(300, 292)
        Me.DockPanel2.Text = "DockPanel2"
        Me.DockPanel2.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Hidden
        '
        'DockPanel2_Container
        '
        Me.DockPanel2_Container.Location = New System.Drawing.Point(6, 67)
        Me.DockPanel2_Container.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DockPanel2_Container.Name = "DockPanel2_Container"
        Me.DockPanel2_Container.Size = New System.Drawing.Size(288, 221)
        Me.DockPanel2_Container.TabIndex = 0
        '
        'DockPanel1
        '
        Me.DockPanel1.Controls.Add(Me.DockPanel1_Container)
        Me.DockPanel1.Dock = DevExpress.XtraBars.Docking.DockingStyle.Left
        Me.DockPanel1.ID = New System.Guid("0060acd9-e3cc-422d-93c4-955d1102c6c7")
        Me.DockPanel1.Location = New System.Drawing.Point(0, 0)
        Me.DockPanel1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DockPanel1.Name = "DockPanel1"
        Me.DockPanel1.Options.ShowCloseButton = False
        Me.DockPanel1.OriginalSize = New System.Drawing.Size(350, 200)
        Me.DockPanel1.Size = New System.Drawing.Size(525, 989)
        Me.DockPanel1.Text = "Cash Pool Fund"
        '
        'DockPanel1_Container
        '
        Me.DockPanel1_Container.Controls.Add(Me.lcAmount)
        Me.DockPanel1_Container.Controls.Add(Me.LabelControl7)
        Me.DockPanel1_Container.Controls.Add(Me.btnPrint)
        Me.DockPanel1_Container.Controls.Add(Me.ceSelectAll)
        Me.DockPanel1_Container.Controls.Add(Me.btnRegenerateCF)
        Me.DockPanel1_Container.Controls.Add(Me.lcUnit)
        Me.DockPanel1_Container.Controls.Add(Me.LabelControl6)
        Me.DockPanel1_Container.Controls.Add(Me.lcCashAvailable)
        Me.DockPanel1_Container.Controls.Add(Me.LabelControl5)
        Me.DockPanel1_Container.Controls.Add(Me.btnUpload)
        Me.DockPanel1_Container.Controls.Add(Me.btnLoad)
        Me.DockPanel1_Container.Controls.Add(Me.lcFundPrice)
        Me.DockPanel1_Container.Controls.Add(Me.lcFundName)
        Me.DockPanel1_Container.Controls.Add(Me.lcFundCode)
        Me.DockPanel1_Container.Controls.Add(Me.LabelControl3)
        Me.DockPanel1_Container.Controls.Add(Me.LabelControl2)
        Me.DockPanel1_Container.Controls.Add(Me.LabelControl1)
        Me.DockPanel1_Container.Location = New System.Drawing.Point(4, 69)
        Me.DockPanel1_Container.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DockPanel1_Container.Name = "DockPanel1_Container"
        Me.DockPanel1_Container.Size = New System.Drawing.Size(514, 916)
        Me.DockPanel1_Container.TabIndex = 0
        '
        'lcAmount
        '
        Me.lcAmount.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.lcAmount.Appearance.ForeColor = System.Drawing.Color.Purple
        Me.lcAmount.Appearance.Options.UseFont = True
        Me.lcAmount.Appearance.Options.UseForeColor = True
        Me.lcAmount.Location = New System.Drawing.Point(34, 338)
        Me.lcAmount.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lcAmount.Name = "lcAmount"
        Me.lcAmount.Size = New System.Drawing.Size(106, 27)
        Me.lcAmount.TabIndex = 15
        Me.lcAmount.Text = "lcAmount"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(34, 303)
        Me.LabelControl7.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(329, 27)
        Me.LabelControl7.TabIndex = 14
        Me.LabelControl7.Text = "Total Amount (Purchase / Sales) :"
        '
        'btnPrint
        '
        Me.btnPrint.ImageOptions.Image = CType(resources.GetObject("btnPrint.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPrint.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnPrint.Location = New System.Drawing.Point(254, 573)
        Me.btnPrint.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(135, 82)
        Me.btnPrint.TabIndex = 15
        Me.btnPrint.Text = "btnPrint"
        '
        'ceSelectAll
        '
        Me.ceSelectAll.Location = New System.Drawing.Point(87, 434)
        Me.ceSelectAll.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ceSelectAll.Name = "ceSelectAll"
        Me.ceSelectAll.Properties.Caption = "Select All"
        Me.ceSelectAll.Size = New System.Drawing.Size(112, 25)
        Me.ceSelectAll.TabIndex = 14
        '
        'btnRegenerateCF
        '
        Me.btnRegenerateCF.ImageOptions.Image = CType(resources.GetObject("btnRegenerateCF.ImageOptions.Image"), System.Drawing.Image)
        Me.btnRegenerateCF.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnRegenerateCF.Location = New System.Drawing.Point(87, 573)
        Me.btnRegenerateCF.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnRegenerateCF.Name = "btnRegenerateCF"
        Me.btnRegenerateCF.Size = New System.Drawing.Size(135, 82)
        Me.btnRegenerateCF.TabIndex = 13
        Me.btnRegenerateCF.Text = "btnRegenerateCF"
        '
        'lcUnit
        '
        Me.lcUnit.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.lcUnit.Appearance.ForeColor = System.Drawing.Color.Purple
        Me.lcUnit.Appearance.Options.UseFont = True
        Me.lcUnit.Appearance.Options.UseForeColor = True
        Me.lcUnit.Location = New System.Drawing.Point(34, 267)
        Me.lcUnit.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lcUnit.Name = "lcUnit"
        Me.lcUnit.Size = New System.Drawing.Size(65, 27)
        Me.lcUnit.TabIndex = 12
        Me.lcUnit.Text = "lcUnit"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(34, 232)
        Me.LabelControl6.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(293, 27)
        Me.LabelControl6.TabIndex = 11
        Me.LabelControl6.Text = "Total Unit (Purchase / Sales) :"
        '
        'lcCashAvailable
        '
        Me.lcCashAvailable.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.lcCashAvailable.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lcCashAvailable.Appearance.Options.UseFont = True
        Me.lcCashAvailable.Appearance.Options.UseForeColor = True
        Me.lcCashAvailable.Location = New System.Drawing.Point(34, 193)
        Me.lcCashAvailable.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lcCashAvailable.Name = "lcCashAvailable"
        Me.lcCashAvailable.Size = New System.Drawing.Size(174, 27)
        Me.lcCashAvailable.TabIndex = 10
        Me.lcCashAvailable.Text = "lcCashAvailable"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(34, 158)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(212, 27)
        Me.LabelControl5.TabIndex = 9
        Me.LabelControl5.Text = "Total Cash Available :"
        '
        'btnUpload
        '
        Me.btnUpload.ImageOptions.Image = CType(resources.GetObject("btnUpload.ImageOptions.Image"), System.Drawing.Image)
        Me.btnUpload.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnUpload.Location = New System.Drawing.Point(254, 482)
        Me.btnUpload.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnUpload.Name = "btnUpload"
        Me.btnUpload.Size = New System.Drawing.Size(135, 82)
        Me.btnUpload.TabIndex = 8
        Me.btnUpload.Text = "btnUpload"
        '
        'btnLoad
        '
        Me.btnLoad.ImageOptions.Image = CType(resources.GetObject("btnLoad.ImageOptions.Image"), System.Drawing.Image)
        Me.btnLoad.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnLoad.Location = New System.Drawing.Point(87, 482)
        Me.btnLoad.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnLoad.Name = "btnLoad"
        Me.btnLoad.Size = New System.Drawing.Size(135, 82)
        Me.btnLoad.TabIndex = 3
        Me.btnLoad.Text = "btnLoad"
        '
        'lcFundPrice
        '
        Me.lcFundPrice.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lcFundPrice.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lcFundPrice.Appearance.Options.UseFont = True
        Me.lcFundPrice.Appearance.Options.UseForeColor = True
        Me.lcFundPrice.Location = New System.Drawing.Point(239, 97)
        Me.lcFundPrice.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lcFundPrice.Name = "lcFundPrice"
        Me.lcFundPrice.Size = New System.Drawing.Size(139, 29)
        Me.lcFundPrice.TabIndex = 7
        Me.lcFundPrice.Text = "lcFundPrice"
        '
        'lcFundName
        '
        Me.lcFundName.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Italic)
        Me.lcFundName.Appearance.Options.UseFont = True
        Me.lcFundName.Location = New System.Drawing.Point(239, 60)
        Me.lcFundName.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lcFundName.Name = "lcFundName"
        Me.lcFundName.Size = New System.Drawing.Size(133, 29)
        Me.lcFundName.TabIndex = 6
        Me.lcFundName.Text = "lcFundName"
        '
        'lcFundCode
        '
        Me.lcFundCode.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lcFundCode.Appearance.Options.UseFont = True
        Me.lcFundCode.Location = New System.Drawing.Point(239, 23)
        Me.lcFundCode.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lcFundCode.Name = "lcFundCode"
        Me.lcFundCode.Size = New System.Drawing.Size(139, 29)
        Me.lcFundCode.TabIndex = 5
        Me.lcFundCode.Text = "lcFundCode"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(34, 96)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(185, 29)
        Me.LabelControl3.TabIndex = 4
        Me.LabelControl3.Text = "Port. Fund Price :"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(34, 60)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(196, 29)
        Me.LabelControl2.TabIndex = 3
        Me.LabelControl2.Text = "Port. Fund Name :"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(34, 23)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(187, 29)
        Me.LabelControl1.TabIndex = 2
        Me.LabelControl1.Text = "Port. Fund Code :"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.SplitContainerControl1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(525, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(903, 989)
        Me.PanelControl1.TabIndex = 1
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Horizontal = False
        Me.SplitContainerControl1.Location = New System.Drawing.Point(2, 2)
        Me.SplitContainerControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.PanelControl2)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.PanelControl3)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(899, 985)
        Me.SplitContainerControl1.SplitterPosition = 221
        Me.SplitContainerControl1.TabIndex = 0
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.PanelControl5)
        Me.PanelControl2.Controls.Add(Me.PanelControl4)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(899, 221)
        Me.PanelControl2.TabIndex = 0
        '
        'PanelControl5
        '
        Me.PanelControl5.Controls.Add(Me.gcPoolFund)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl5.Location = New System.Drawing.Point(2, 53)
        Me.PanelControl5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(895, 166)
        Me.PanelControl5.TabIndex = 2
        '
        'gcPoolFund
        '
        Me.gcPoolFund.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcPoolFund.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.gcPoolFund.Location = New System.Drawing.Point(2, 2)
        Me.gcPoolFund.MainView = Me.gvPoolFund
        Me.gcPoolFund.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.gcPoolFund.Name = "gcPoolFund"
        Me.gcPoolFund.Size = New System.Drawing.Size(891, 162)
        Me.gcPoolFund.TabIndex = 0
        Me.gcPoolFund.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvPoolFund})
        '
        'gvPoolFund
        '
        Me.gvPoolFund.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvFundCode, Me.gvFundName, Me.gvFundDesc, Me.gvFundCurrency, Me.gvPricingCurrency, Me.gvPrice, Me.gvGroupDesc, Me.gvS_Name})
        Me.gvPoolFund.DetailHeight = 512
        Me.gvPoolFund.GridControl = Me.gcPoolFund
        Me.gvPoolFund.Name = "gvPoolFund"
        Me.gvPoolFund.OptionsBehavior.Editable = False
        Me.gvPoolFund.OptionsView.ShowGroupPanel = False
        '
        'gvFundCode
        '
        Me.gvFundCode.Caption = "Fund Code"
        Me.gvFundCode.FieldName = "qFundCode"
        Me.gvFundCode.MinWidth = 30
        Me.gvFundCode.Name = "gvFundCode"
        Me.gvFundCode.Visible = True
        Me.gvFundCode.VisibleIndex = 0
        Me.gvFundCode.Width = 112
        '
        'gvFundName
        '
        Me.gvFundName.Caption = "Fund Name"
        Me.gvFundName.FieldName = "FundName"
        Me.gvFundName.MinWidth = 30
        Me.gvFundName.Name = "gvFundName"
        Me.gvFundName.Width = 112
        '
        'gvFundDesc
        '
        Me.gvFundDesc.Caption = "Fund Name"
        Me.gvFundDesc.FieldName = "FundDesc"
        Me.gvFundDesc.MinWidth = 30
        Me.gvFundDesc.Name = "gvFundDesc"
        Me.gvFundDesc.Visible = True
        Me.gvFundDesc.VisibleIndex = 1
        Me.gvFundDesc.Width = 112
        '
        'gvFundCurrency
        '
        Me.gvFundCurrency.Caption = "Fund Currency"
        Me.gvFundCurrency.FieldName = "FundCurrency"
        Me.gvFundCurrency.MinWidth = 30
        Me.gvFundCurrency.Name = "gvFundCurrency"
        Me.gvFundCurrency.Width = 112
        '
        'gvPricingCurrency
        '
        Me.gvPricingCurrency.Caption = "Pricing Currency"
        Me.gvPricingCurrency.FieldName = "PricingCurrency"
        Me.gvPricingCurrency.MinWidth = 30
        Me.gvPricingCurrency.Name = "gvPricingCurrency"
        Me.gvPricingCurrency.Visible = True
        Me.gvPricingCurrency.VisibleIndex = 2
        Me.gvPricingCurrency.Width = 112
        '
        'gvPrice
        '
        Me.gvPrice.Caption = "Price"
        Me.gvPrice.DisplayFormat.FormatString = "N8"
        Me.gvPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvPrice.FieldName = "Price"
        Me.gvPrice.MinWidth = 30
        Me.gvPrice.Name = "gvPrice"
        Me.gvPrice.Visible = True
        Me.gvPrice.VisibleIndex = 3
        Me.gvPrice.Width = 112
        '
        'gvGroupDesc
        '
        Me.gvGroupDesc.Caption = "Group Desc"
        Me.gvGroupDesc.FieldName = "GroupDesc"
        Me.gvGroupDesc.MinWidth = 30
        Me.gvGroupDesc.Name = "gvGroupDesc"
        Me.gvGroupDesc.Visible = True
        Me.gvGroupDesc.VisibleIndex = 4
        Me.gvGroupDesc.Width = 112
        '
        'gvS_Name
        '
        Me.gvS_Name.Caption = "S_Name"
        Me.gvS_Name.FieldName = "S_Name"
        Me.gvS_Name.MinWidth = 30
        Me.gvS_Name.Name = "gvS_Name"
        Me.gvS_Name.Width = 112
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.TextEdit1)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl4.Location = New System.Drawing.Point(2, 2)
        Me.PanelControl4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(895, 51)
        Me.PanelControl4.TabIndex = 1
        '
        'TextEdit1
        '
        Me.TextEdit1.EditValue = "Pool Fund"
        Me.TextEdit1.Location = New System.Drawing.Point(8, 6)
        Me.TextEdit1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.TextEdit1.Properties.Appearance.Options.UseFont = True
        Me.TextEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TextEdit1.Size = New System.Drawing.Size(380, 38)
        Me.TextEdit1.TabIndex = 45
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.PanelControl7)
        Me.PanelControl3.Controls.Add(Me.PanelControl6)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(899, 749)
        Me.PanelControl3.TabIndex = 1
        '
        'PanelControl7
        '
        Me.PanelControl7.Controls.Add(Me.gcFund)
        Me.PanelControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl7.Location = New System.Drawing.Point(2, 58)
        Me.PanelControl7.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl7.Name = "PanelControl7"
        Me.PanelControl7.Size = New System.Drawing.Size(895, 689)
        Me.PanelControl7.TabIndex = 3
        '
        'gcFund
        '
        Me.gcFund.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcFund.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.gcFund.Location = New System.Drawing.Point(2, 2)
        Me.gcFund.MainView = Me.gvFund
        Me.gcFund.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.gcFund.Name = "gcFund"
        Me.gcFund.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1})
        Me.gcFund.Size = New System.Drawing.Size(891, 685)
        Me.gcFund.TabIndex = 1
        Me.gcFund.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvFund})
        '
        'gvFund
        '
        Me.gvFund.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvSelect, Me.gvFundCode2, Me.gvFundName2, Me.gvqCurrency2, Me.gvqCPCode2, Me.gvGLBankBalance2, Me.gvInflow2, Me.gvOutflow2, Me.gvCashAvailable, Me.gvUnit, Me.gvAmount, Me.gvMarketValue})
        Me.gvFund.DetailHeight = 512
        Me.gvFund.GridControl = Me.gcFund
        Me.gvFund.Name = "gvFund"
        Me.gvFund.OptionsView.ShowGroupPanel = False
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
        'gvFundCode2
        '
        Me.gvFundCode2.Caption = "Fund Code"
        Me.gvFundCode2.FieldName = "qFundCode"
        Me.gvFundCode2.MinWidth = 30
        Me.gvFundCode2.Name = "gvFundCode2"
        Me.gvFundCode2.OptionsColumn.AllowEdit = False
        Me.gvFundCode2.Visible = True
        Me.gvFundCode2.VisibleIndex = 1
        Me.gvFundCode2.Width = 112
        '
        'gvFundName2
        '
        Me.gvFundName2.Caption = "Fund Name"
        Me.gvFundName2.FieldName = "FundName"
        Me.gvFundName2.MinWidth = 30
        Me.gvFundName2.Name = "gvFundName2"
        Me.gvFundName2.OptionsColumn.AllowEdit = False
        Me.gvFundName2.Visible = True
        Me.gvFundName2.VisibleIndex = 2
        Me.gvFundName2.Width = 112
        '
        'gvqCurrency2
        '
        Me.gvqCurrency2.Caption = "Currency"
        Me.gvqCurrency2.FieldName = "qCurrency"
        Me.gvqCurrency2.MinWidth = 30
        Me.gvqCurrency2.Name = "gvqCurrency2"
        Me.gvqCurrency2.OptionsColumn.AllowEdit = False
        Me.gvqCurrency2.Visible = True
        Me.gvqCurrency2.VisibleIndex = 3
        Me.gvqCurrency2.Width = 112
        '
        'gvqCPCode2
        '
        Me.gvqCPCode2.Caption = "Trustee Code"
        Me.gvqCPCode2.FieldName = "qCPCode"
        Me.gvqCPCode2.MinWidth = 30
        Me.gvqCPCode2.Name = "gvqCPCode2"
        Me.gvqCPCode2.OptionsColumn.AllowEdit = False
        Me.gvqCPCode2.Visible = True
        Me.gvqCPCode2.VisibleIndex = 4
        Me.gvqCPCode2.Width = 112
        '
        'gvGLBankBalance2
        '
        Me.gvGLBankBalance2.Caption = "GL Bank Balance"
        Me.gvGLBankBalance2.DisplayFormat.FormatString = "N2"
        Me.gvGLBankBalance2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvGLBankBalance2.FieldName = "GLBankBalance"
        Me.gvGLBankBalance2.MinWidth = 30
        Me.gvGLBankBalance2.Name = "gvGLBankBalance2"
        Me.gvGLBankBalance2.OptionsColumn.AllowEdit = False
        Me.gvGLBankBalance2.Visible = True
        Me.gvGLBankBalance2.VisibleIndex = 5
        Me.gvGLBankBalance2.Width = 112
        '
        'gvInflow2
        '
        Me.gvInflow2.Caption = "Inflow"
        Me.gvInflow2.DisplayFormat.FormatString = "N2"
        Me.gvInflow2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvInflow2.FieldName = "Inflow"
        Me.gvInflow2.MinWidth = 30
        Me.gvInflow2.Name = "gvInflow2"
        Me.gvInflow2.OptionsColumn.AllowEdit = False
        Me.gvInflow2.Visible = True
        Me.gvInflow2.VisibleIndex = 6
        Me.gvInflow2.Width = 112
        '
        'gvOutflow2
        '
        Me.gvOutflow2.Caption = "Outflow"
        Me.gvOutflow2.DisplayFormat.FormatString = "N2"
        Me.gvOutflow2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvOutflow2.FieldName = "Outflow"
        Me.gvOutflow2.MinWidth = 30
        Me.gvOutflow2.Name = "gvOutflow2"
        Me.gvOutflow2.OptionsColumn.AllowEdit = False
        Me.gvOutflow2.Visible = True
        Me.gvOutflow2.VisibleIndex = 7
        Me.gvOutflow2.Width = 112
        '
        'gvCashAvailable
        '
        Me.gvCashAvailable.Caption = "Cash Available"
        Me.gvCashAvailable.DisplayFormat.FormatString = "N2"
        Me.gvCashAvailable.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvCashAvailable.FieldName = "CashAvailable"
        Me.gvCashAvailable.MinWidth = 30
        Me.gvCashAvailable.Name = "gvCashAvailable"
        Me.gvCashAvailable.OptionsColumn.AllowEdit = False
        Me.gvCashAvailable.Visible = True
        Me.gvCashAvailable.VisibleIndex = 8
        Me.gvCashAvailable.Width = 112
        '
        'gvUnit
        '
        Me.gvUnit.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvUnit.AppearanceCell.Options.UseBackColor = True
        Me.gvUnit.Caption = "Unit (Purchase)"
        Me.gvUnit.DisplayFormat.FormatString = "N2"
        Me.gvUnit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvUnit.FieldName = "Unit"
        Me.gvUnit.MinWidth = 30
        Me.gvUnit.Name = "gvUnit"
        Me.gvUnit.Visible = True
        Me.gvUnit.VisibleIndex = 9
        Me.gvUnit.Width = 112
        '
        'gvAmount
        '
        Me.gvAmount.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvAmount.AppearanceCell.Options.UseBackColor = True
        Me.gvAmount.Caption = "Amount (Purchase)"
        Me.gvAmount.DisplayFormat.FormatString = "N2"
        Me.gvAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvAmount.FieldName = "Amount"
        Me.gvAmount.MinWidth = 30
        Me.gvAmount.Name = "gvAmount"
        Me.gvAmount.Visible = True
        Me.gvAmount.VisibleIndex = 10
        Me.gvAmount.Width = 112
        '
        'gvMarketValue
        '
        Me.gvMarketValue.Caption = "Holding (Market Value)"
        Me.gvMarketValue.DisplayFormat.FormatString = "N2"
        Me.gvMarketValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvMarketValue.FieldName = "MarketValueSC"
        Me.gvMarketValue.MinWidth = 30
        Me.gvMarketValue.Name = "gvMarketValue"
        Me.gvMarketValue.OptionsColumn.AllowEdit = False
        Me.gvMarketValue.Visible = True
        Me.gvMarketValue.VisibleIndex = 11
        Me.gvMarketValue.Width = 112
        '
        'PanelControl6
        '
        Me.PanelControl6.Controls.Add(Me.TextEdit2)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl6.Location = New System.Drawing.Point(2, 2)
        Me.PanelControl6.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(895, 56)
        Me.PanelControl6.TabIndex = 2
        '
        'TextEdit2
        '
        Me.TextEdit2.EditValue = "Pool Fund Component"
        Me.TextEdit2.Location = New System.Drawing.Point(8, 6)
        Me.TextEdit2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.TextEdit2.Name = "TextEdit2"
        Me.TextEdit2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.TextEdit2.Properties.Appearance.Options.UseFont = True
        Me.TextEdit2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TextEdit2.Size = New System.Drawing.Size(380, 38)
        Me.TextEdit2.TabIndex = 46
        '
        'UcRCCashPoolFund
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.DockPanel1)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "UcRCCashPoolFund"
        Me.Size = New System.Drawing.Size(1428, 989)
        CType(Me.dm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DockPanel2.ResumeLayout(False)
        Me.DockPanel1.ResumeLayout(False)
        Me.DockPanel1_Container.ResumeLayout(False)
        Me.DockPanel1_Container.PerformLayout()
        CType(Me.ceSelectAll.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel1.ResumeLayout(False)
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.gcPoolFund, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvPoolFund, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl7.ResumeLayout(False)
        CType(Me.gcFund, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvFund, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dm As DevExpress.XtraBars.Docking.DockManager
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gcPoolFund As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvPoolFund As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gcFund As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFund As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DockPanel1 As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents DockPanel1_Container As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents DockPanel2 As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents DockPanel2_Container As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents lcFundPrice As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcFundName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnUpload As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnLoad As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl7 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TextEdit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents gvFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvFundName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvFundDesc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvFundCurrency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvPricingCurrency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvGroupDesc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvS_Name As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvFundCode2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvFundName2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvqCurrency2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvqCPCode2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvGLBankBalance2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvInflow2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvOutflow2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvUnit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvCashAvailable As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lcUnit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcCashAvailable As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnRegenerateCF As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gvSelect As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents ceSelectAll As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gvAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvMarketValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lcAmount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
End Class
