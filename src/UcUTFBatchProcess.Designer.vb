<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcUTFBatchProcess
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcUTFBatchProcess))
        Me.cboSeq = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.DMUTFBatchProcess = New DevExpress.XtraBars.Docking.DockManager(Me.components)
        Me.panelContainer1 = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPnCP = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPnUTFBatchProcess_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.PnCP = New DevExpress.XtraEditors.PanelControl()
        Me.BtnCheckTran = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.lblProcessDesc = New DevExpress.XtraEditors.LabelControl()
        Me.CmbUTFProcessGrp = New FendarenControls.FendarenLookUpEdit()
        Me.BtnRun = New DevExpress.XtraEditors.SimpleButton()
        Me.lblUTFProcessGrp = New DevExpress.XtraEditors.LabelControl()
        Me.DockPnProcessInfo = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel1_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.lblProcessDate = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblCycle = New DevExpress.XtraEditors.LabelControl()
        Me.lblProcessCycle = New DevExpress.XtraEditors.LabelControl()
        Me.DockPnProcessStatus = New DevExpress.XtraBars.Docking.DockPanel()
        Me.ControlContainer1 = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.PnCycleStatus = New DevExpress.XtraEditors.PanelControl()
        Me.PnBar = New DevExpress.XtraEditors.PanelControl()
        Me.PBarCycle = New DevExpress.XtraEditors.ProgressBarControl()
        Me.LblInfoCurrentProcess = New DevExpress.XtraEditors.LabelControl()
        Me.lblCurrProcess = New DevExpress.XtraEditors.LabelControl()
        Me.lblCurSeq = New DevExpress.XtraEditors.LabelControl()
        Me.LblInfoSeq = New DevExpress.XtraEditors.LabelControl()
        Me.DockPnWarning = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel3_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.ListWarning = New DevExpress.XtraEditors.ListBoxControl()
        Me.DockPnProcess = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel2_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.GridSeq = New DevExpress.XtraGrid.GridControl()
        Me.GridViewSeq = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.col_No = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.col_Script = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.col_ScriptID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.col_CurStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RPPgrBar = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.GvCol_Completed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RIChkCompleted = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.col_Message = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dvpUTFProcess = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.cboSeq, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DMUTFBatchProcess, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelContainer1.SuspendLayout()
        Me.DockPnCP.SuspendLayout()
        Me.DockPnUTFBatchProcess_Container.SuspendLayout()
        CType(Me.PnCP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnCP.SuspendLayout()
        CType(Me.CmbUTFProcessGrp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DockPnProcessInfo.SuspendLayout()
        Me.DockPanel1_Container.SuspendLayout()
        Me.DockPnProcessStatus.SuspendLayout()
        Me.ControlContainer1.SuspendLayout()
        CType(Me.PnCycleStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnCycleStatus.SuspendLayout()
        CType(Me.PnBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnBar.SuspendLayout()
        CType(Me.PBarCycle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DockPnWarning.SuspendLayout()
        Me.DockPanel3_Container.SuspendLayout()
        CType(Me.ListWarning, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DockPnProcess.SuspendLayout()
        Me.DockPanel2_Container.SuspendLayout()
        CType(Me.GridSeq, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewSeq, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RPPgrBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RIChkCompleted, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpUTFProcess, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cboSeq
        '
        Me.cboSeq.AutoHeight = False
        Me.cboSeq.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboSeq.Name = "cboSeq"
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AutoHeight = False
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        '
        'DMUTFBatchProcess
        '
        Me.DMUTFBatchProcess.Form = Me
        Me.DMUTFBatchProcess.RootPanels.AddRange(New DevExpress.XtraBars.Docking.DockPanel() {Me.panelContainer1, Me.DockPnProcessStatus, Me.DockPnWarning, Me.DockPnProcess})
        Me.DMUTFBatchProcess.TopZIndexControls.AddRange(New String() {"DevExpress.XtraBars.BarDockControl", "DevExpress.XtraBars.StandaloneBarDockControl", "System.Windows.Forms.MenuStrip", "System.Windows.Forms.StatusStrip", "System.Windows.Forms.StatusBar", "DevExpress.XtraBars.Ribbon.RibbonStatusBar", "DevExpress.XtraBars.Ribbon.RibbonControl", "DevExpress.XtraBars.Navigation.OfficeNavigationBar", "DevExpress.XtraBars.Navigation.TileNavPane", "DevExpress.XtraBars.TabFormControl", "DevExpress.XtraBars.FluentDesignSystem.FluentDesignFormControl", "DevExpress.XtraBars.ToolbarForm.ToolbarFormControl"})
        '
        'panelContainer1
        '
        Me.panelContainer1.Controls.Add(Me.DockPnCP)
        Me.panelContainer1.Controls.Add(Me.DockPnProcessInfo)
        Me.panelContainer1.Dock = DevExpress.XtraBars.Docking.DockingStyle.Left
        Me.panelContainer1.ID = New System.Guid("33061788-aaf7-4390-b125-717cd481d268")
        Me.panelContainer1.Location = New System.Drawing.Point(0, 0)
        Me.panelContainer1.Margin = New System.Windows.Forms.Padding(2)
        Me.panelContainer1.Name = "panelContainer1"
        Me.panelContainer1.OriginalSize = New System.Drawing.Size(350, 200)
        Me.panelContainer1.Size = New System.Drawing.Size(350, 984)
        Me.panelContainer1.Text = "panelContainer1"
        '
        'DockPnCP
        '
        Me.DockPnCP.Controls.Add(Me.DockPnUTFBatchProcess_Container)
        Me.DockPnCP.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.DockPnCP.ID = New System.Guid("7c801925-c4b8-4153-8174-a2982e6069f1")
        Me.DockPnCP.Location = New System.Drawing.Point(0, 0)
        Me.DockPnCP.Margin = New System.Windows.Forms.Padding(2)
        Me.DockPnCP.Name = "DockPnCP"
        Me.DockPnCP.Options.AllowFloating = False
        Me.DockPnCP.Options.FloatOnDblClick = False
        Me.DockPnCP.Options.ResizeDirection = DevExpress.XtraBars.Docking.Helpers.ResizeDirection.None
        Me.DockPnCP.Options.ShowAutoHideButton = False
        Me.DockPnCP.Options.ShowCloseButton = False
        Me.DockPnCP.Options.ShowMaximizeButton = False
        Me.DockPnCP.OriginalSize = New System.Drawing.Size(791, 492)
        Me.DockPnCP.Size = New System.Drawing.Size(350, 492)
        Me.DockPnCP.Text = "UTF Batch Processing"
        '
        'DockPnUTFBatchProcess_Container
        '
        Me.DockPnUTFBatchProcess_Container.Controls.Add(Me.PnCP)
        Me.DockPnUTFBatchProcess_Container.Location = New System.Drawing.Point(4, 56)
        Me.DockPnUTFBatchProcess_Container.Margin = New System.Windows.Forms.Padding(2)
        Me.DockPnUTFBatchProcess_Container.Name = "DockPnUTFBatchProcess_Container"
        Me.DockPnUTFBatchProcess_Container.Size = New System.Drawing.Size(342, 432)
        Me.DockPnUTFBatchProcess_Container.TabIndex = 0
        '
        'PnCP
        '
        Me.PnCP.Appearance.BackColor = System.Drawing.SystemColors.Window
        Me.PnCP.Appearance.Options.UseBackColor = True
        Me.PnCP.Controls.Add(Me.BtnCheckTran)
        Me.PnCP.Controls.Add(Me.LabelControl3)
        Me.PnCP.Controls.Add(Me.lblProcessDesc)
        Me.PnCP.Controls.Add(Me.CmbUTFProcessGrp)
        Me.PnCP.Controls.Add(Me.BtnRun)
        Me.PnCP.Controls.Add(Me.lblUTFProcessGrp)
        Me.PnCP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnCP.Location = New System.Drawing.Point(0, 0)
        Me.PnCP.Margin = New System.Windows.Forms.Padding(4)
        Me.PnCP.Name = "PnCP"
        Me.PnCP.Size = New System.Drawing.Size(342, 432)
        Me.PnCP.TabIndex = 1
        '
        'BtnCheckTran
        '
        Me.BtnCheckTran.Appearance.BackColor = System.Drawing.Color.White
        Me.BtnCheckTran.Appearance.Options.UseBackColor = True
        Me.BtnCheckTran.Appearance.Options.UseTextOptions = True
        Me.BtnCheckTran.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnCheckTran.ImageOptions.Image = CType(resources.GetObject("BtnCheckTran.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnCheckTran.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnCheckTran.Location = New System.Drawing.Point(128, 222)
        Me.BtnCheckTran.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.BtnCheckTran.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnCheckTran.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnCheckTran.Name = "BtnCheckTran"
        Me.BtnCheckTran.Size = New System.Drawing.Size(105, 86)
        Me.BtnCheckTran.TabIndex = 13
        Me.BtnCheckTran.Text = "BtnCheckTran"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Image = CType(resources.GetObject("LabelControl3.Appearance.Image"), System.Drawing.Image)
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseImage = True
        Me.LabelControl3.Appearance.Options.UseTextOptions = True
        Me.LabelControl3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl3.ImageOptions.Image = CType(resources.GetObject("LabelControl3.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl3.Location = New System.Drawing.Point(20, 88)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(95, 24)
        Me.LabelControl3.TabIndex = 69
        Me.LabelControl3.Text = "Description:"
        '
        'lblProcessDesc
        '
        Me.lblProcessDesc.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProcessDesc.Appearance.Options.UseFont = True
        Me.lblProcessDesc.Appearance.Options.UseTextOptions = True
        Me.lblProcessDesc.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblProcessDesc.Location = New System.Drawing.Point(128, 93)
        Me.lblProcessDesc.Margin = New System.Windows.Forms.Padding(4)
        Me.lblProcessDesc.Name = "lblProcessDesc"
        Me.lblProcessDesc.Size = New System.Drawing.Size(114, 18)
        Me.lblProcessDesc.TabIndex = 68
        Me.lblProcessDesc.Text = "lblProcessDesc"
        '
        'CmbUTFProcessGrp
        '
        Me.CmbUTFProcessGrp.Location = New System.Drawing.Point(129, 49)
        Me.CmbUTFProcessGrp.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbUTFProcessGrp.Name = "CmbUTFProcessGrp"
        Me.CmbUTFProcessGrp.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbUTFProcessGrp.Properties.Appearance.Options.UseBackColor = True
        Me.CmbUTFProcessGrp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.CmbUTFProcessGrp.Properties.DropDownRows = 8
        Me.CmbUTFProcessGrp.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbUTFProcessGrp.Properties.HotTrackItems = False
        Me.CmbUTFProcessGrp.Properties.NullText = ""
        Me.CmbUTFProcessGrp.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.CmbUTFProcessGrp.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.CmbUTFProcessGrp.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbUTFProcessGrp.Size = New System.Drawing.Size(158, 22)
        Me.CmbUTFProcessGrp.TabIndex = 12
        '
        'BtnRun
        '
        Me.BtnRun.Appearance.BackColor = System.Drawing.Color.White
        Me.BtnRun.Appearance.Options.UseBackColor = True
        Me.BtnRun.ImageOptions.Image = My.Resources.Resources.IconProcess32
        Me.BtnRun.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnRun.Location = New System.Drawing.Point(129, 145)
        Me.BtnRun.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.BtnRun.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnRun.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnRun.Name = "BtnRun"
        Me.BtnRun.Size = New System.Drawing.Size(105, 69)
        Me.BtnRun.TabIndex = 11
        Me.BtnRun.Text = "BtnRun"
        '
        'lblUTFProcessGrp
        '
        Me.lblUTFProcessGrp.Location = New System.Drawing.Point(20, 54)
        Me.lblUTFProcessGrp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblUTFProcessGrp.Name = "lblUTFProcessGrp"
        Me.lblUTFProcessGrp.Size = New System.Drawing.Size(100, 16)
        Me.lblUTFProcessGrp.TabIndex = 8
        Me.lblUTFProcessGrp.Text = "lblUTFProcessGrp"
        '
        'DockPnProcessInfo
        '
        Me.DockPnProcessInfo.Controls.Add(Me.DockPanel1_Container)
        Me.DockPnProcessInfo.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.DockPnProcessInfo.FloatVertical = True
        Me.DockPnProcessInfo.ID = New System.Guid("eb758e97-63f9-467e-9caf-7bd1e88beb71")
        Me.DockPnProcessInfo.Location = New System.Drawing.Point(0, 492)
        Me.DockPnProcessInfo.Margin = New System.Windows.Forms.Padding(2)
        Me.DockPnProcessInfo.Name = "DockPnProcessInfo"
        Me.DockPnProcessInfo.Options.AllowFloating = False
        Me.DockPnProcessInfo.Options.FloatOnDblClick = False
        Me.DockPnProcessInfo.Options.ResizeDirection = DevExpress.XtraBars.Docking.Helpers.ResizeDirection.None
        Me.DockPnProcessInfo.Options.ShowAutoHideButton = False
        Me.DockPnProcessInfo.Options.ShowCloseButton = False
        Me.DockPnProcessInfo.Options.ShowMaximizeButton = False
        Me.DockPnProcessInfo.OriginalSize = New System.Drawing.Size(791, 492)
        Me.DockPnProcessInfo.Size = New System.Drawing.Size(350, 492)
        Me.DockPnProcessInfo.Text = "Process Information"
        '
        'DockPanel1_Container
        '
        Me.DockPanel1_Container.Controls.Add(Me.lblProcessDate)
        Me.DockPanel1_Container.Controls.Add(Me.LabelControl1)
        Me.DockPanel1_Container.Controls.Add(Me.lblCycle)
        Me.DockPanel1_Container.Controls.Add(Me.lblProcessCycle)
        Me.DockPanel1_Container.Location = New System.Drawing.Point(4, 56)
        Me.DockPanel1_Container.Margin = New System.Windows.Forms.Padding(2)
        Me.DockPanel1_Container.Name = "DockPanel1_Container"
        Me.DockPanel1_Container.Size = New System.Drawing.Size(342, 432)
        Me.DockPanel1_Container.TabIndex = 0
        '
        'lblProcessDate
        '
        Me.lblProcessDate.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProcessDate.Appearance.Options.UseFont = True
        Me.lblProcessDate.Location = New System.Drawing.Point(148, 2)
        Me.lblProcessDate.Margin = New System.Windows.Forms.Padding(4)
        Me.lblProcessDate.Name = "lblProcessDate"
        Me.lblProcessDate.Size = New System.Drawing.Size(92, 18)
        Me.lblProcessDate.TabIndex = 77
        Me.lblProcessDate.Text = "01-01-3000"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Image = CType(resources.GetObject("LabelControl1.Appearance.Image"), System.Drawing.Image)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseImage = True
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl1.ImageOptions.Image = CType(resources.GetObject("LabelControl1.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl1.Location = New System.Drawing.Point(20, 0)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(111, 24)
        Me.LabelControl1.TabIndex = 76
        Me.LabelControl1.Text = "Process Date:"
        '
        'lblCycle
        '
        Me.lblCycle.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCycle.Appearance.Options.UseFont = True
        Me.lblCycle.Location = New System.Drawing.Point(148, 34)
        Me.lblCycle.Margin = New System.Windows.Forms.Padding(4)
        Me.lblCycle.Name = "lblCycle"
        Me.lblCycle.Size = New System.Drawing.Size(41, 18)
        Me.lblCycle.TabIndex = 74
        Me.lblCycle.Text = "Cycle"
        '
        'lblProcessCycle
        '
        Me.lblProcessCycle.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProcessCycle.Appearance.Image = CType(resources.GetObject("lblProcessCycle.Appearance.Image"), System.Drawing.Image)
        Me.lblProcessCycle.Appearance.Options.UseFont = True
        Me.lblProcessCycle.Appearance.Options.UseImage = True
        Me.lblProcessCycle.Appearance.Options.UseTextOptions = True
        Me.lblProcessCycle.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblProcessCycle.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblProcessCycle.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblProcessCycle.ImageOptions.Image = CType(resources.GetObject("lblProcessCycle.ImageOptions.Image"), System.Drawing.Image)
        Me.lblProcessCycle.Location = New System.Drawing.Point(20, 32)
        Me.lblProcessCycle.Margin = New System.Windows.Forms.Padding(4)
        Me.lblProcessCycle.Name = "lblProcessCycle"
        Me.lblProcessCycle.Size = New System.Drawing.Size(111, 24)
        Me.lblProcessCycle.TabIndex = 75
        Me.lblProcessCycle.Text = "Process Cycle:"
        '
        'DockPnProcessStatus
        '
        Me.DockPnProcessStatus.Controls.Add(Me.ControlContainer1)
        Me.DockPnProcessStatus.Dock = DevExpress.XtraBars.Docking.DockingStyle.Top
        Me.DockPnProcessStatus.ID = New System.Guid("f19e0db5-78f1-4285-a902-8a2813b2054f")
        Me.DockPnProcessStatus.Location = New System.Drawing.Point(350, 0)
        Me.DockPnProcessStatus.Margin = New System.Windows.Forms.Padding(2)
        Me.DockPnProcessStatus.Name = "DockPnProcessStatus"
        Me.DockPnProcessStatus.Options.AllowFloating = False
        Me.DockPnProcessStatus.Options.FloatOnDblClick = False
        Me.DockPnProcessStatus.Options.ShowAutoHideButton = False
        Me.DockPnProcessStatus.Options.ShowCloseButton = False
        Me.DockPnProcessStatus.Options.ShowMaximizeButton = False
        Me.DockPnProcessStatus.OriginalSize = New System.Drawing.Size(200, 200)
        Me.DockPnProcessStatus.Size = New System.Drawing.Size(1058, 200)
        Me.DockPnProcessStatus.Text = "Status"
        '
        'ControlContainer1
        '
        Me.ControlContainer1.Controls.Add(Me.PnCycleStatus)
        Me.ControlContainer1.Location = New System.Drawing.Point(4, 56)
        Me.ControlContainer1.Margin = New System.Windows.Forms.Padding(2)
        Me.ControlContainer1.Name = "ControlContainer1"
        Me.ControlContainer1.Size = New System.Drawing.Size(1050, 138)
        Me.ControlContainer1.TabIndex = 0
        '
        'PnCycleStatus
        '
        Me.PnCycleStatus.Controls.Add(Me.PnBar)
        Me.PnCycleStatus.Controls.Add(Me.LblInfoCurrentProcess)
        Me.PnCycleStatus.Controls.Add(Me.lblCurrProcess)
        Me.PnCycleStatus.Controls.Add(Me.lblCurSeq)
        Me.PnCycleStatus.Controls.Add(Me.LblInfoSeq)
        Me.PnCycleStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnCycleStatus.Location = New System.Drawing.Point(0, 0)
        Me.PnCycleStatus.Margin = New System.Windows.Forms.Padding(4)
        Me.PnCycleStatus.Name = "PnCycleStatus"
        Me.PnCycleStatus.Size = New System.Drawing.Size(1050, 138)
        Me.PnCycleStatus.TabIndex = 1
        '
        'PnBar
        '
        Me.PnBar.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PnBar.Controls.Add(Me.PBarCycle)
        Me.PnBar.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnBar.Location = New System.Drawing.Point(2, 2)
        Me.PnBar.Margin = New System.Windows.Forms.Padding(4)
        Me.PnBar.Name = "PnBar"
        Me.PnBar.Padding = New System.Windows.Forms.Padding(58, 12, 58, 12)
        Me.PnBar.Size = New System.Drawing.Size(1046, 80)
        Me.PnBar.TabIndex = 63
        '
        'PBarCycle
        '
        Me.PBarCycle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PBarCycle.EditValue = 50
        Me.PBarCycle.Location = New System.Drawing.Point(58, 12)
        Me.PBarCycle.Margin = New System.Windows.Forms.Padding(4)
        Me.PBarCycle.Name = "PBarCycle"
        Me.PBarCycle.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PBarCycle.Properties.NullText = "0"
        Me.PBarCycle.Properties.ShowTitle = True
        Me.PBarCycle.Size = New System.Drawing.Size(930, 56)
        Me.PBarCycle.TabIndex = 61
        '
        'LblInfoCurrentProcess
        '
        Me.LblInfoCurrentProcess.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblInfoCurrentProcess.Appearance.Image = CType(resources.GetObject("LblInfoCurrentProcess.Appearance.Image"), System.Drawing.Image)
        Me.LblInfoCurrentProcess.Appearance.Options.UseFont = True
        Me.LblInfoCurrentProcess.Appearance.Options.UseImage = True
        Me.LblInfoCurrentProcess.Appearance.Options.UseTextOptions = True
        Me.LblInfoCurrentProcess.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LblInfoCurrentProcess.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblInfoCurrentProcess.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblInfoCurrentProcess.ImageOptions.Image = CType(resources.GetObject("LblInfoCurrentProcess.ImageOptions.Image"), System.Drawing.Image)
        Me.LblInfoCurrentProcess.Location = New System.Drawing.Point(60, 93)
        Me.LblInfoCurrentProcess.Margin = New System.Windows.Forms.Padding(4)
        Me.LblInfoCurrentProcess.Name = "LblInfoCurrentProcess"
        Me.LblInfoCurrentProcess.Size = New System.Drawing.Size(134, 24)
        Me.LblInfoCurrentProcess.TabIndex = 59
        Me.LblInfoCurrentProcess.Text = "Current Process:"
        '
        'lblCurrProcess
        '
        Me.lblCurrProcess.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrProcess.Appearance.Options.UseFont = True
        Me.lblCurrProcess.Appearance.Options.UseTextOptions = True
        Me.lblCurrProcess.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblCurrProcess.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblCurrProcess.Location = New System.Drawing.Point(211, 96)
        Me.lblCurrProcess.Margin = New System.Windows.Forms.Padding(4)
        Me.lblCurrProcess.Name = "lblCurrProcess"
        Me.lblCurrProcess.Size = New System.Drawing.Size(603, 18)
        Me.lblCurrProcess.TabIndex = 60
        Me.lblCurrProcess.Text = "lblCurrProcess"
        '
        'lblCurSeq
        '
        Me.lblCurSeq.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurSeq.Appearance.Options.UseFont = True
        Me.lblCurSeq.Location = New System.Drawing.Point(969, 99)
        Me.lblCurSeq.Margin = New System.Windows.Forms.Padding(4)
        Me.lblCurSeq.Name = "lblCurSeq"
        Me.lblCurSeq.Size = New System.Drawing.Size(20, 18)
        Me.lblCurSeq.TabIndex = 58
        Me.lblCurSeq.Text = "99"
        '
        'LblInfoSeq
        '
        Me.LblInfoSeq.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblInfoSeq.Appearance.Image = CType(resources.GetObject("LblInfoSeq.Appearance.Image"), System.Drawing.Image)
        Me.LblInfoSeq.Appearance.Options.UseFont = True
        Me.LblInfoSeq.Appearance.Options.UseImage = True
        Me.LblInfoSeq.Appearance.Options.UseTextOptions = True
        Me.LblInfoSeq.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LblInfoSeq.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblInfoSeq.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblInfoSeq.ImageOptions.Image = CType(resources.GetObject("LblInfoSeq.ImageOptions.Image"), System.Drawing.Image)
        Me.LblInfoSeq.Location = New System.Drawing.Point(821, 93)
        Me.LblInfoSeq.Margin = New System.Windows.Forms.Padding(4)
        Me.LblInfoSeq.Name = "LblInfoSeq"
        Me.LblInfoSeq.Size = New System.Drawing.Size(134, 25)
        Me.LblInfoSeq.TabIndex = 58
        Me.LblInfoSeq.Text = "Sequence:"
        '
        'DockPnWarning
        '
        Me.DockPnWarning.Controls.Add(Me.DockPanel3_Container)
        Me.DockPnWarning.Dock = DevExpress.XtraBars.Docking.DockingStyle.Right
        Me.DockPnWarning.ID = New System.Guid("0a00feb8-55bc-4a4e-b75d-2e742de140f6")
        Me.DockPnWarning.Location = New System.Drawing.Point(1100, 200)
        Me.DockPnWarning.Margin = New System.Windows.Forms.Padding(2)
        Me.DockPnWarning.Name = "DockPnWarning"
        Me.DockPnWarning.Options.AllowFloating = False
        Me.DockPnWarning.Options.FloatOnDblClick = False
        Me.DockPnWarning.Options.ShowAutoHideButton = False
        Me.DockPnWarning.Options.ShowCloseButton = False
        Me.DockPnWarning.Options.ShowMaximizeButton = False
        Me.DockPnWarning.OriginalSize = New System.Drawing.Size(308, 200)
        Me.DockPnWarning.Size = New System.Drawing.Size(308, 784)
        Me.DockPnWarning.Text = "Warning"
        '
        'DockPanel3_Container
        '
        Me.DockPanel3_Container.Controls.Add(Me.ListWarning)
        Me.DockPanel3_Container.Location = New System.Drawing.Point(6, 56)
        Me.DockPanel3_Container.Margin = New System.Windows.Forms.Padding(2)
        Me.DockPanel3_Container.Name = "DockPanel3_Container"
        Me.DockPanel3_Container.Size = New System.Drawing.Size(298, 724)
        Me.DockPanel3_Container.TabIndex = 0
        '
        'ListWarning
        '
        Me.ListWarning.Appearance.ForeColor = System.Drawing.Color.IndianRed
        Me.ListWarning.Appearance.Options.UseForeColor = True
        Me.ListWarning.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListWarning.HorizontalScrollbar = True
        Me.ListWarning.ItemHeight = 31
        Me.ListWarning.Location = New System.Drawing.Point(0, 0)
        Me.ListWarning.Margin = New System.Windows.Forms.Padding(4)
        Me.ListWarning.Name = "ListWarning"
        Me.ListWarning.Size = New System.Drawing.Size(298, 724)
        Me.ListWarning.TabIndex = 4
        '
        'DockPnProcess
        '
        Me.DockPnProcess.Controls.Add(Me.DockPanel2_Container)
        Me.DockPnProcess.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.DockPnProcess.ID = New System.Guid("906ded4d-7b9a-4d06-83da-11d837c9d10c")
        Me.DockPnProcess.Location = New System.Drawing.Point(350, 200)
        Me.DockPnProcess.Margin = New System.Windows.Forms.Padding(2)
        Me.DockPnProcess.Name = "DockPnProcess"
        Me.DockPnProcess.Options.AllowFloating = False
        Me.DockPnProcess.Options.FloatOnDblClick = False
        Me.DockPnProcess.Options.ShowAutoHideButton = False
        Me.DockPnProcess.Options.ShowCloseButton = False
        Me.DockPnProcess.Options.ShowMaximizeButton = False
        Me.DockPnProcess.OriginalSize = New System.Drawing.Size(467, 200)
        Me.DockPnProcess.Size = New System.Drawing.Size(750, 784)
        Me.DockPnProcess.Text = "Processes"
        '
        'DockPanel2_Container
        '
        Me.DockPanel2_Container.Controls.Add(Me.GridSeq)
        Me.DockPanel2_Container.Location = New System.Drawing.Point(4, 56)
        Me.DockPanel2_Container.Margin = New System.Windows.Forms.Padding(2)
        Me.DockPanel2_Container.Name = "DockPanel2_Container"
        Me.DockPanel2_Container.Size = New System.Drawing.Size(742, 724)
        Me.DockPanel2_Container.TabIndex = 0
        '
        'GridSeq
        '
        Me.GridSeq.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridSeq.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4)
        Me.GridSeq.Location = New System.Drawing.Point(0, 0)
        Me.GridSeq.MainView = Me.GridViewSeq
        Me.GridSeq.Margin = New System.Windows.Forms.Padding(4)
        Me.GridSeq.Name = "GridSeq"
        Me.GridSeq.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RPPgrBar, Me.RIChkCompleted})
        Me.GridSeq.Size = New System.Drawing.Size(742, 724)
        Me.GridSeq.TabIndex = 3
        Me.GridSeq.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewSeq})
        '
        'GridViewSeq
        '
        Me.GridViewSeq.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.col_No, Me.col_Script, Me.col_ScriptID, Me.col_CurStatus, Me.GvCol_Completed, Me.col_Message})
        Me.GridViewSeq.DetailHeight = 431
        Me.GridViewSeq.GridControl = Me.GridSeq
        Me.GridViewSeq.Name = "GridViewSeq"
        Me.GridViewSeq.OptionsBehavior.Editable = False
        Me.GridViewSeq.OptionsCustomization.AllowColumnMoving = False
        Me.GridViewSeq.OptionsCustomization.AllowFilter = False
        Me.GridViewSeq.OptionsCustomization.AllowGroup = False
        Me.GridViewSeq.OptionsCustomization.AllowQuickHideColumns = False
        Me.GridViewSeq.OptionsCustomization.AllowSort = False
        Me.GridViewSeq.OptionsEditForm.PopupEditFormWidth = 467
        Me.GridViewSeq.OptionsMenu.EnableColumnMenu = False
        Me.GridViewSeq.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewSeq.OptionsSelection.UseIndicatorForSelection = False
        Me.GridViewSeq.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedCell
        Me.GridViewSeq.OptionsView.ShowGroupPanel = False
        Me.GridViewSeq.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.col_No, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'col_No
        '
        Me.col_No.AppearanceCell.Options.UseTextOptions = True
        Me.col_No.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.col_No.AppearanceHeader.Options.UseTextOptions = True
        Me.col_No.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.col_No.Caption = "col_No"
        Me.col_No.FieldName = "Sequence"
        Me.col_No.MinWidth = 23
        Me.col_No.Name = "col_No"
        Me.col_No.Visible = True
        Me.col_No.VisibleIndex = 0
        Me.col_No.Width = 54
        '
        'col_Script
        '
        Me.col_Script.AppearanceHeader.Options.UseTextOptions = True
        Me.col_Script.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.col_Script.Caption = "col_Script"
        Me.col_Script.FieldName = "Description"
        Me.col_Script.MinWidth = 23
        Me.col_Script.Name = "col_Script"
        Me.col_Script.OptionsColumn.AllowEdit = False
        Me.col_Script.OptionsColumn.ReadOnly = True
        Me.col_Script.Visible = True
        Me.col_Script.VisibleIndex = 1
        Me.col_Script.Width = 342
        '
        'col_ScriptID
        '
        Me.col_ScriptID.Caption = "col_ScriptID"
        Me.col_ScriptID.FieldName = "qScriptID"
        Me.col_ScriptID.MinWidth = 23
        Me.col_ScriptID.Name = "col_ScriptID"
        Me.col_ScriptID.OptionsColumn.AllowEdit = False
        Me.col_ScriptID.OptionsColumn.ReadOnly = True
        Me.col_ScriptID.Width = 253
        '
        'col_CurStatus
        '
        Me.col_CurStatus.AppearanceHeader.Options.UseTextOptions = True
        Me.col_CurStatus.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.col_CurStatus.Caption = "col_CurStatus"
        Me.col_CurStatus.ColumnEdit = Me.RPPgrBar
        Me.col_CurStatus.FieldName = "col_Status"
        Me.col_CurStatus.MinWidth = 23
        Me.col_CurStatus.Name = "col_CurStatus"
        Me.col_CurStatus.OptionsColumn.AllowEdit = False
        Me.col_CurStatus.OptionsColumn.ReadOnly = True
        Me.col_CurStatus.Width = 278
        '
        'RPPgrBar
        '
        Me.RPPgrBar.LookAndFeel.UseDefaultLookAndFeel = False
        Me.RPPgrBar.Name = "RPPgrBar"
        Me.RPPgrBar.ProgressViewStyle = DevExpress.XtraEditors.Controls.ProgressViewStyle.Solid
        Me.RPPgrBar.ShowTitle = True
        '
        'GvCol_Completed
        '
        Me.GvCol_Completed.AppearanceHeader.Options.UseTextOptions = True
        Me.GvCol_Completed.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvCol_Completed.Caption = " Status"
        Me.GvCol_Completed.ColumnEdit = Me.RIChkCompleted
        Me.GvCol_Completed.FieldName = "Col_Completed"
        Me.GvCol_Completed.MaxWidth = 87
        Me.GvCol_Completed.MinWidth = 87
        Me.GvCol_Completed.Name = "GvCol_Completed"
        Me.GvCol_Completed.Visible = True
        Me.GvCol_Completed.VisibleIndex = 2
        Me.GvCol_Completed.Width = 87
        '
        'RIChkCompleted
        '
        Me.RIChkCompleted.AutoHeight = False
        Me.RIChkCompleted.Caption = ""
        Me.RIChkCompleted.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.Office2003
        Me.RIChkCompleted.Name = "RIChkCompleted"
        Me.RIChkCompleted.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        '
        'col_Message
        '
        Me.col_Message.AppearanceCell.Options.UseTextOptions = True
        Me.col_Message.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.col_Message.AppearanceHeader.Options.UseTextOptions = True
        Me.col_Message.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.col_Message.Caption = "col_Message"
        Me.col_Message.FieldName = "col_Message"
        Me.col_Message.MinWidth = 23
        Me.col_Message.Name = "col_Message"
        Me.col_Message.Visible = True
        Me.col_Message.VisibleIndex = 3
        Me.col_Message.Width = 265
        '
        'UcUTFBatchProcess
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.DockPnProcess)
        Me.Controls.Add(Me.DockPnWarning)
        Me.Controls.Add(Me.DockPnProcessStatus)
        Me.Controls.Add(Me.panelContainer1)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "UcUTFBatchProcess"
        Me.Size = New System.Drawing.Size(1408, 984)
        CType(Me.cboSeq, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DMUTFBatchProcess, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelContainer1.ResumeLayout(False)
        Me.DockPnCP.ResumeLayout(False)
        Me.DockPnUTFBatchProcess_Container.ResumeLayout(False)
        CType(Me.PnCP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnCP.ResumeLayout(False)
        Me.PnCP.PerformLayout()
        CType(Me.CmbUTFProcessGrp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DockPnProcessInfo.ResumeLayout(False)
        Me.DockPanel1_Container.ResumeLayout(False)
        Me.DockPanel1_Container.PerformLayout()
        Me.DockPnProcessStatus.ResumeLayout(False)
        Me.ControlContainer1.ResumeLayout(False)
        CType(Me.PnCycleStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnCycleStatus.ResumeLayout(False)
        Me.PnCycleStatus.PerformLayout()
        CType(Me.PnBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnBar.ResumeLayout(False)
        CType(Me.PBarCycle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DockPnWarning.ResumeLayout(False)
        Me.DockPanel3_Container.ResumeLayout(False)
        CType(Me.ListWarning, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DockPnProcess.ResumeLayout(False)
        Me.DockPanel2_Container.ResumeLayout(False)
        CType(Me.GridSeq, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewSeq, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RPPgrBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RIChkCompleted, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpUTFProcess, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents cboSeq As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents DMUTFBatchProcess As DevExpress.XtraBars.Docking.DockManager
    Friend WithEvents DockPnCP As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents DockPnUTFBatchProcess_Container As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents PnCP As DevExpress.XtraEditors.PanelControl
    Friend WithEvents DockPnProcess As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents DockPanel2_Container As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents DockPnProcessStatus As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents ControlContainer1 As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents PnCycleStatus As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PnBar As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PBarCycle As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents LblInfoCurrentProcess As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCurrProcess As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCurSeq As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblInfoSeq As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridSeq As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewSeq As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents col_No As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents col_Script As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents col_ScriptID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents col_CurStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RPPgrBar As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents GvCol_Completed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RIChkCompleted As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents col_Message As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DockPnWarning As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents DockPanel3_Container As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents ListWarning As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents dvpUTFProcess As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents lblUTFProcessGrp As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnRun As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmbUTFProcessGrp As FendarenControls.FendarenLookUpEdit
    Friend WithEvents BtnCheckTran As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblProcessDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents panelContainer1 As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents DockPnProcessInfo As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents DockPanel1_Container As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents lblCycle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblProcessCycle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblProcessDate As DevExpress.XtraEditors.LabelControl
End Class
