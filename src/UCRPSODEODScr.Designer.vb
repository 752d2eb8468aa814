<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRPSODEODScr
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
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRPSODEODScr))
        Dim ConditionValidationRule10 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.cboSeq = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.DvpProcess = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.RadioGrpProcess = New DevExpress.XtraEditors.RadioGroup()
        Me.DockManagerSODEOD = New DevExpress.XtraBars.Docking.DockManager(Me.components)
        Me.DockPnCP = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPnCP_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.PnCP = New DevExpress.XtraEditors.PanelControl()
        Me.btnCheckPending = New DevExpress.XtraEditors.SimpleButton()
        Me.ChkSkip2 = New DevExpress.XtraEditors.CheckEdit()
        Me.LblCustLastRunTime = New System.Windows.Forms.Label()
        Me.LblCustLastRun = New System.Windows.Forms.Label()
        Me.BtnMIDENOCustodianDataImport = New DevExpress.XtraEditors.SimpleButton()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.BtnCheckHolding = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPriceDownload = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnSecLossMonitoring = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnUploadFile = New DevExpress.XtraEditors.SimpleButton()
        Me.LblProcessTypeID = New DevExpress.XtraEditors.LabelControl()
        Me.BtnRun = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnCheckTran = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnTargetEOD = New DevExpress.XtraEditors.SimpleButton()
        Me.ChkSkip = New DevExpress.XtraEditors.CheckEdit()
        Me.CmbCycle = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LblProcess = New DevExpress.XtraEditors.LabelControl()
        Me.LblCycle = New DevExpress.XtraEditors.LabelControl()
        Me.CmbProcessTypeID = New FendarenControls.FendarenLookUpEdit()
        Me.DockPnCycleStatus = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPnCycleStatus_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.PnCycleStatus = New DevExpress.XtraEditors.PanelControl()
        Me.PnBar = New DevExpress.XtraEditors.PanelControl()
        Me.PBarCycle = New DevExpress.XtraEditors.ProgressBarControl()
        Me.LblInfoCurrentProcess = New DevExpress.XtraEditors.LabelControl()
        Me.lblDesc = New DevExpress.XtraEditors.LabelControl()
        Me.lblBusinessDate = New DevExpress.XtraEditors.LabelControl()
        Me.LblInfoBizDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblEOD = New DevExpress.XtraEditors.LabelControl()
        Me.lblCurSeq = New DevExpress.XtraEditors.LabelControl()
        Me.LblInfoSeq = New DevExpress.XtraEditors.LabelControl()
        Me.LblInfoEOD = New DevExpress.XtraEditors.LabelControl()
        Me.DockPnWarning = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPnWarning_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.PnWarning = New DevExpress.XtraEditors.PanelControl()
        Me.ListWarning = New DevExpress.XtraEditors.ListBoxControl()
        Me.DockPnProcess = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPnProcess_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.PnGrid = New DevExpress.XtraEditors.PanelControl()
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
        Me.DvpAdHoc = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.cboSeq, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DvpProcess, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadioGrpProcess.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DockManagerSODEOD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DockPnCP.SuspendLayout()
        Me.DockPnCP_Container.SuspendLayout()
        CType(Me.PnCP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnCP.SuspendLayout()
        CType(Me.ChkSkip2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkSkip.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCycle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbProcessTypeID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DockPnCycleStatus.SuspendLayout()
        Me.DockPnCycleStatus_Container.SuspendLayout()
        CType(Me.PnCycleStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnCycleStatus.SuspendLayout()
        CType(Me.PnBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnBar.SuspendLayout()
        CType(Me.PBarCycle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DockPnWarning.SuspendLayout()
        Me.DockPnWarning_Container.SuspendLayout()
        CType(Me.PnWarning, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnWarning.SuspendLayout()
        CType(Me.ListWarning, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DockPnProcess.SuspendLayout()
        Me.DockPnProcess_Container.SuspendLayout()
        CType(Me.PnGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnGrid.SuspendLayout()
        CType(Me.GridSeq, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewSeq, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RPPgrBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RIChkCompleted, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DvpAdHoc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cboSeq
        '
        Me.cboSeq.AutoHeight = False
        Me.cboSeq.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboSeq.Name = "cboSeq"
        '
        'DvpProcess
        '
        Me.DvpProcess.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'RadioGrpProcess
        '
        Me.RadioGrpProcess.EditValue = "SOD"
        Me.RadioGrpProcess.Location = New System.Drawing.Point(124, 60)
        Me.RadioGrpProcess.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioGrpProcess.Name = "RadioGrpProcess"
        Me.RadioGrpProcess.Size = New System.Drawing.Size(213, 74)
        Me.RadioGrpProcess.TabIndex = 1
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.DvpProcess.SetValidationRule(Me.RadioGrpProcess, ConditionValidationRule1)
        '
        'DockManagerSODEOD
        '
        Me.DockManagerSODEOD.Form = Me
        Me.DockManagerSODEOD.RootPanels.AddRange(New DevExpress.XtraBars.Docking.DockPanel() {Me.DockPnCP, Me.DockPnCycleStatus, Me.DockPnWarning, Me.DockPnProcess})
        Me.DockManagerSODEOD.TopZIndexControls.AddRange(New String() {"DevExpress.XtraBars.BarDockControl", "DevExpress.XtraBars.StandaloneBarDockControl", "System.Windows.Forms.StatusBar", "System.Windows.Forms.MenuStrip", "System.Windows.Forms.StatusStrip", "DevExpress.XtraBars.Ribbon.RibbonStatusBar", "DevExpress.XtraBars.Ribbon.RibbonControl"})
        '
        'DockPnCP
        '
        Me.DockPnCP.Controls.Add(Me.DockPnCP_Container)
        Me.DockPnCP.Dock = DevExpress.XtraBars.Docking.DockingStyle.Left
        Me.DockPnCP.ID = New System.Guid("49c91aa4-2221-45d9-b0ef-fa05deda0e4d")
        Me.DockPnCP.Location = New System.Drawing.Point(0, 0)
        Me.DockPnCP.Margin = New System.Windows.Forms.Padding(4)
        Me.DockPnCP.Name = "DockPnCP"
        Me.DockPnCP.Options.AllowFloating = False
        Me.DockPnCP.Options.FloatOnDblClick = False
        Me.DockPnCP.Options.ResizeDirection = DevExpress.XtraBars.Docking.Helpers.ResizeDirection.None
        Me.DockPnCP.Options.ShowAutoHideButton = False
        Me.DockPnCP.Options.ShowCloseButton = False
        Me.DockPnCP.Options.ShowMaximizeButton = False
        Me.DockPnCP.OriginalSize = New System.Drawing.Size(350, 200)
        Me.DockPnCP.Size = New System.Drawing.Size(350, 951)
        Me.DockPnCP.Text = "Control Panel"
        '
        'DockPnCP_Container
        '
        Me.DockPnCP_Container.Controls.Add(Me.PnCP)
        Me.DockPnCP_Container.Location = New System.Drawing.Point(4, 56)
        Me.DockPnCP_Container.Margin = New System.Windows.Forms.Padding(4)
        Me.DockPnCP_Container.Name = "DockPnCP_Container"
        Me.DockPnCP_Container.Size = New System.Drawing.Size(342, 891)
        Me.DockPnCP_Container.TabIndex = 0
        '
        'PnCP
        '
        Me.PnCP.Appearance.BackColor = System.Drawing.SystemColors.Window
        Me.PnCP.Appearance.Options.UseBackColor = True
        Me.PnCP.Controls.Add(Me.BtnCheckHolding)
        Me.PnCP.Controls.Add(Me.btnCheckPending)
        Me.PnCP.Controls.Add(Me.btnPriceDownload)
        Me.PnCP.Controls.Add(Me.ChkSkip2)
        Me.PnCP.Controls.Add(Me.LblCustLastRunTime)
        Me.PnCP.Controls.Add(Me.LblCustLastRun)
        Me.PnCP.Controls.Add(Me.BtnMIDENOCustodianDataImport)
        Me.PnCP.Controls.Add(Me.BtnSecLossMonitoring)
        Me.PnCP.Controls.Add(Me.BtnUploadFile)
        Me.PnCP.Controls.Add(Me.LblProcessTypeID)
        Me.PnCP.Controls.Add(Me.BtnRun)
        Me.PnCP.Controls.Add(Me.BtnCheckTran)
        Me.PnCP.Controls.Add(Me.BtnTargetEOD)
        Me.PnCP.Controls.Add(Me.ChkSkip)
        Me.PnCP.Controls.Add(Me.CmbCycle)
        Me.PnCP.Controls.Add(Me.RadioGrpProcess)
        Me.PnCP.Controls.Add(Me.LblProcess)
        Me.PnCP.Controls.Add(Me.LblCycle)
        Me.PnCP.Controls.Add(Me.CmbProcessTypeID)
        Me.PnCP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnCP.Location = New System.Drawing.Point(0, 0)
        Me.PnCP.Margin = New System.Windows.Forms.Padding(4)
        Me.PnCP.Name = "PnCP"
        Me.PnCP.Size = New System.Drawing.Size(342, 891)
        Me.PnCP.TabIndex = 0
        '
        'btnCheckPending
        '
        Me.btnCheckPending.Appearance.Options.UseTextOptions = True
        Me.btnCheckPending.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnCheckPending.ImageOptions.Image = CType(resources.GetObject("btnCheckPending.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCheckPending.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnCheckPending.Location = New System.Drawing.Point(56, 550)
        Me.btnCheckPending.Name = "btnCheckPending"
        Me.btnCheckPending.Size = New System.Drawing.Size(107, 86)
        Me.btnCheckPending.TabIndex = 31
        Me.btnCheckPending.Text = "Pending Settlement"
        '
        'ChkSkip2
        '
        Me.ChkSkip2.Location = New System.Drawing.Point(119, 744)
        Me.ChkSkip2.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkSkip2.Name = "ChkSkip2"
        Me.ChkSkip2.Properties.Caption = "ChkSkip2"
        Me.ChkSkip2.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.ChkSkip2.Size = New System.Drawing.Size(175, 26)
        Me.ChkSkip2.TabIndex = 29
        '
        'LblCustLastRunTime
        '
        Me.LblCustLastRunTime.AutoSize = True
        Me.LblCustLastRunTime.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.LblCustLastRunTime.Location = New System.Drawing.Point(172, 309)
        Me.LblCustLastRunTime.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblCustLastRunTime.Name = "LblCustLastRunTime"
        Me.LblCustLastRunTime.Size = New System.Drawing.Size(26, 17)
        Me.LblCustLastRunTime.TabIndex = 28
        Me.LblCustLastRunTime.Text = "Nil-"
        '
        'LblCustLastRun
        '
        Me.LblCustLastRun.AutoSize = True
        Me.LblCustLastRun.Location = New System.Drawing.Point(172, 287)
        Me.LblCustLastRun.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblCustLastRun.Name = "LblCustLastRun"
        Me.LblCustLastRun.Size = New System.Drawing.Size(58, 16)
        Me.LblCustLastRun.TabIndex = 27
        Me.LblCustLastRun.Text = "Last run:"
        '
        'BtnMIDENOCustodianDataImport
        '
        Me.BtnMIDENOCustodianDataImport.Appearance.BackColor = System.Drawing.Color.White
        Me.BtnMIDENOCustodianDataImport.Appearance.Options.UseBackColor = True
        Me.BtnMIDENOCustodianDataImport.Appearance.Options.UseTextOptions = True
        Me.BtnMIDENOCustodianDataImport.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnMIDENOCustodianDataImport.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.BtnMIDENOCustodianDataImport.ImageOptions.SvgImage = CType(resources.GetObject("BtnMIDENOCustodianDataImport.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BtnMIDENOCustodianDataImport.Location = New System.Drawing.Point(59, 270)
        Me.BtnMIDENOCustodianDataImport.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.BtnMIDENOCustodianDataImport.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnMIDENOCustodianDataImport.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnMIDENOCustodianDataImport.Name = "BtnMIDENOCustodianDataImport"
        Me.BtnMIDENOCustodianDataImport.Size = New System.Drawing.Size(105, 86)
        Me.BtnMIDENOCustodianDataImport.TabIndex = 5
        Me.BtnMIDENOCustodianDataImport.Text = "MIDENO Custodian Data Import"
        Me.BtnMIDENOCustodianDataImport.Visible = False
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(128, 279)
        Me.FlowLayoutPanel1.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(227, 95)
        Me.FlowLayoutPanel1.TabIndex = 26
        '
        'BtnCheckHolding
        '
        Me.BtnCheckHolding.Appearance.BackColor = System.Drawing.Color.White
        Me.BtnCheckHolding.Appearance.Options.UseBackColor = True
        Me.BtnCheckHolding.ImageOptions.Image = CType(resources.GetObject("BtnCheckHolding.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnCheckHolding.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.BtnCheckHolding.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.BtnCheckHolding.Location = New System.Drawing.Point(56, 643)
        Me.BtnCheckHolding.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.BtnCheckHolding.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnCheckHolding.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnCheckHolding.Name = "BtnCheckHolding"
        Me.BtnCheckHolding.Size = New System.Drawing.Size(105, 86)
        Me.BtnCheckHolding.TabIndex = 6
        Me.BtnCheckHolding.Text = "BtnCheckHolding"
        Me.BtnCheckHolding.Visible = False
        '
        'btnPriceDownload
        '
        Me.btnPriceDownload.Appearance.BackColor = System.Drawing.Color.White
        Me.btnPriceDownload.Appearance.Options.UseBackColor = True
        Me.btnPriceDownload.ImageOptions.Image = CType(resources.GetObject("btnPriceDownload.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPriceDownload.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnPriceDownload.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnPriceDownload.Location = New System.Drawing.Point(167, 643)
        Me.btnPriceDownload.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.btnPriceDownload.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnPriceDownload.Margin = New System.Windows.Forms.Padding(4)
        Me.btnPriceDownload.Name = "btnPriceDownload"
        Me.btnPriceDownload.Size = New System.Drawing.Size(105, 86)
        Me.btnPriceDownload.TabIndex = 27
        Me.btnPriceDownload.Text = "Price Download"
        '
        'BtnSecLossMonitoring
        '
        Me.BtnSecLossMonitoring.Appearance.BackColor = System.Drawing.Color.White
        Me.BtnSecLossMonitoring.Appearance.Options.UseBackColor = True
        Me.BtnSecLossMonitoring.Appearance.Options.UseTextOptions = True
        Me.BtnSecLossMonitoring.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnSecLossMonitoring.ImageOptions.Image = CType(resources.GetObject("BtnSecLossMonitoring.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSecLossMonitoring.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.BtnSecLossMonitoring.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.BtnSecLossMonitoring.Location = New System.Drawing.Point(56, 457)
        Me.BtnSecLossMonitoring.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.BtnSecLossMonitoring.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnSecLossMonitoring.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnSecLossMonitoring.Name = "BtnSecLossMonitoring"
        Me.BtnSecLossMonitoring.Size = New System.Drawing.Size(105, 86)
        Me.BtnSecLossMonitoring.TabIndex = 7
        Me.BtnSecLossMonitoring.Text = "Security Loss Monitoring"
        '
        'BtnUploadFile
        '
        Me.BtnUploadFile.Appearance.BackColor = System.Drawing.Color.White
        Me.BtnUploadFile.Appearance.Options.UseBackColor = True
        Me.BtnUploadFile.ImageOptions.Image = CType(resources.GetObject("BtnUploadFile.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnUploadFile.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.BtnUploadFile.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.BtnUploadFile.Location = New System.Drawing.Point(167, 457)
        Me.BtnUploadFile.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.BtnUploadFile.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnUploadFile.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnUploadFile.Name = "BtnUploadFile"
        Me.BtnUploadFile.Size = New System.Drawing.Size(105, 86)
        Me.BtnUploadFile.TabIndex = 8
        Me.BtnUploadFile.Text = "File Uploader"
        '
        'LblProcessTypeID
        '
        Me.LblProcessTypeID.Location = New System.Drawing.Point(18, 106)
        Me.LblProcessTypeID.Margin = New System.Windows.Forms.Padding(4)
        Me.LblProcessTypeID.Name = "LblProcessTypeID"
        Me.LblProcessTypeID.Size = New System.Drawing.Size(100, 16)
        Me.LblProcessTypeID.TabIndex = 25
        Me.LblProcessTypeID.Text = "LblProcessTypeID"
        '
        'BtnRun
        '
        Me.BtnRun.Appearance.BackColor = System.Drawing.Color.White
        Me.BtnRun.Appearance.Options.UseBackColor = True
        Me.BtnRun.ImageOptions.Image = My.Resources.Resources.IconProcess32
        Me.BtnRun.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.BtnRun.Location = New System.Drawing.Point(119, 190)
        Me.BtnRun.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.BtnRun.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnRun.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnRun.Name = "BtnRun"
        Me.BtnRun.Size = New System.Drawing.Size(105, 69)
        Me.BtnRun.TabIndex = 4
        Me.BtnRun.Text = "BtnRun"
        '
        'BtnCheckTran
        '
        Me.BtnCheckTran.Appearance.BackColor = System.Drawing.Color.White
        Me.BtnCheckTran.Appearance.Options.UseBackColor = True
        Me.BtnCheckTran.Appearance.Options.UseTextOptions = True
        Me.BtnCheckTran.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnCheckTran.ImageOptions.Image = CType(resources.GetObject("BtnCheckTran.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnCheckTran.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.BtnCheckTran.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.BtnCheckTran.Location = New System.Drawing.Point(56, 363)
        Me.BtnCheckTran.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.BtnCheckTran.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnCheckTran.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnCheckTran.Name = "BtnCheckTran"
        Me.BtnCheckTran.Size = New System.Drawing.Size(105, 86)
        Me.BtnCheckTran.TabIndex = 5
        Me.BtnCheckTran.Text = "BtnCheckTran"
        '
        'BtnTargetEOD
        '
        Me.BtnTargetEOD.Appearance.BackColor = System.Drawing.Color.White
        Me.BtnTargetEOD.Appearance.Options.UseBackColor = True
        Me.BtnTargetEOD.ImageOptions.Image = CType(resources.GetObject("BtnTargetEOD.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnTargetEOD.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.BtnTargetEOD.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.BtnTargetEOD.Location = New System.Drawing.Point(167, 363)
        Me.BtnTargetEOD.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.BtnTargetEOD.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnTargetEOD.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnTargetEOD.Name = "BtnTargetEOD"
        Me.BtnTargetEOD.Size = New System.Drawing.Size(105, 86)
        Me.BtnTargetEOD.TabIndex = 7
        Me.BtnTargetEOD.Text = "BtnTargetEOD"
        '
        'ChkSkip
        '
        Me.ChkSkip.Location = New System.Drawing.Point(119, 137)
        Me.ChkSkip.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkSkip.Name = "ChkSkip"
        Me.ChkSkip.Properties.Caption = "ChkSkip"
        Me.ChkSkip.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.ChkSkip.Size = New System.Drawing.Size(175, 26)
        Me.ChkSkip.TabIndex = 2
        '
        'CmbCycle
        '
        Me.CmbCycle.Location = New System.Drawing.Point(124, 28)
        Me.CmbCycle.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbCycle.Name = "CmbCycle"
        Me.CmbCycle.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCycle.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCycle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbCycle.Properties.Items.AddRange(New Object() {"Cycle 1", "Cycle 2"})
        Me.CmbCycle.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.CmbCycle.Size = New System.Drawing.Size(212, 22)
        Me.CmbCycle.TabIndex = 0
        ConditionValidationRule10.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule10.ErrorText = "This value is not valid"
        Me.DvpAdHoc.SetValidationRule(Me.CmbCycle, ConditionValidationRule10)
        '
        'LblProcess
        '
        Me.LblProcess.Location = New System.Drawing.Point(18, 68)
        Me.LblProcess.Margin = New System.Windows.Forms.Padding(4)
        Me.LblProcess.Name = "LblProcess"
        Me.LblProcess.Size = New System.Drawing.Size(60, 16)
        Me.LblProcess.TabIndex = 17
        Me.LblProcess.Text = "LblProcess"
        '
        'LblCycle
        '
        Me.LblCycle.Location = New System.Drawing.Point(18, 32)
        Me.LblCycle.Margin = New System.Windows.Forms.Padding(4)
        Me.LblCycle.Name = "LblCycle"
        Me.LblCycle.Size = New System.Drawing.Size(46, 16)
        Me.LblCycle.TabIndex = 15
        Me.LblCycle.Text = "LblCycle"
        '
        'CmbProcessTypeID
        '
        Me.CmbProcessTypeID.Location = New System.Drawing.Point(124, 102)
        Me.CmbProcessTypeID.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbProcessTypeID.Name = "CmbProcessTypeID"
        Me.CmbProcessTypeID.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbProcessTypeID.Properties.Appearance.Options.UseBackColor = True
        Me.CmbProcessTypeID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Redo)})
        Me.CmbProcessTypeID.Properties.DropDownRows = 8
        Me.CmbProcessTypeID.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbProcessTypeID.Properties.HotTrackItems = False
        Me.CmbProcessTypeID.Properties.NullText = ""
        Me.CmbProcessTypeID.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbProcessTypeID.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbProcessTypeID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbProcessTypeID.Size = New System.Drawing.Size(175, 22)
        Me.CmbProcessTypeID.TabIndex = 3
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.DvpAdHoc.SetValidationRule(Me.CmbProcessTypeID, ConditionValidationRule2)
        '
        'DockPnCycleStatus
        '
        Me.DockPnCycleStatus.Controls.Add(Me.DockPnCycleStatus_Container)
        Me.DockPnCycleStatus.Dock = DevExpress.XtraBars.Docking.DockingStyle.Top
        Me.DockPnCycleStatus.FloatVertical = True
        Me.DockPnCycleStatus.ID = New System.Guid("37bd8c3b-2f3a-47ce-8db4-77973bf885ed")
        Me.DockPnCycleStatus.Location = New System.Drawing.Point(350, 0)
        Me.DockPnCycleStatus.Margin = New System.Windows.Forms.Padding(4)
        Me.DockPnCycleStatus.Name = "DockPnCycleStatus"
        Me.DockPnCycleStatus.Options.AllowFloating = False
        Me.DockPnCycleStatus.Options.FloatOnDblClick = False
        Me.DockPnCycleStatus.Options.ResizeDirection = DevExpress.XtraBars.Docking.Helpers.ResizeDirection.None
        Me.DockPnCycleStatus.Options.ShowAutoHideButton = False
        Me.DockPnCycleStatus.Options.ShowCloseButton = False
        Me.DockPnCycleStatus.Options.ShowMaximizeButton = False
        Me.DockPnCycleStatus.OriginalSize = New System.Drawing.Size(200, 190)
        Me.DockPnCycleStatus.Size = New System.Drawing.Size(1224, 190)
        Me.DockPnCycleStatus.Text = "Cycle Status"
        '
        'DockPnCycleStatus_Container
        '
        Me.DockPnCycleStatus_Container.Controls.Add(Me.PnCycleStatus)
        Me.DockPnCycleStatus_Container.Location = New System.Drawing.Point(4, 56)
        Me.DockPnCycleStatus_Container.Margin = New System.Windows.Forms.Padding(4)
        Me.DockPnCycleStatus_Container.Name = "DockPnCycleStatus_Container"
        Me.DockPnCycleStatus_Container.Size = New System.Drawing.Size(1216, 130)
        Me.DockPnCycleStatus_Container.TabIndex = 0
        '
        'PnCycleStatus
        '
        Me.PnCycleStatus.Controls.Add(Me.PnBar)
        Me.PnCycleStatus.Controls.Add(Me.LblInfoCurrentProcess)
        Me.PnCycleStatus.Controls.Add(Me.lblDesc)
        Me.PnCycleStatus.Controls.Add(Me.lblBusinessDate)
        Me.PnCycleStatus.Controls.Add(Me.LblInfoBizDate)
        Me.PnCycleStatus.Controls.Add(Me.lblEOD)
        Me.PnCycleStatus.Controls.Add(Me.lblCurSeq)
        Me.PnCycleStatus.Controls.Add(Me.LblInfoSeq)
        Me.PnCycleStatus.Controls.Add(Me.LblInfoEOD)
        Me.PnCycleStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnCycleStatus.Location = New System.Drawing.Point(0, 0)
        Me.PnCycleStatus.Margin = New System.Windows.Forms.Padding(4)
        Me.PnCycleStatus.Name = "PnCycleStatus"
        Me.PnCycleStatus.Size = New System.Drawing.Size(1216, 130)
        Me.PnCycleStatus.TabIndex = 0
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
        Me.PnBar.Size = New System.Drawing.Size(1212, 80)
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
        Me.PBarCycle.Size = New System.Drawing.Size(1096, 56)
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
        Me.LblInfoCurrentProcess.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LblInfoCurrentProcess.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblInfoCurrentProcess.ImageOptions.Image = CType(resources.GetObject("LblInfoCurrentProcess.ImageOptions.Image"), System.Drawing.Image)
        Me.LblInfoCurrentProcess.Location = New System.Drawing.Point(360, 95)
        Me.LblInfoCurrentProcess.Margin = New System.Windows.Forms.Padding(4)
        Me.LblInfoCurrentProcess.Name = "LblInfoCurrentProcess"
        Me.LblInfoCurrentProcess.Size = New System.Drawing.Size(134, 25)
        Me.LblInfoCurrentProcess.TabIndex = 59
        Me.LblInfoCurrentProcess.Text = "Current Process:"
        '
        'lblDesc
        '
        Me.lblDesc.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc.Appearance.Options.UseFont = True
        Me.lblDesc.Appearance.Options.UseTextOptions = True
        Me.lblDesc.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblDesc.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblDesc.Location = New System.Drawing.Point(513, 97)
        Me.lblDesc.Margin = New System.Windows.Forms.Padding(4)
        Me.lblDesc.Name = "lblDesc"
        Me.lblDesc.Size = New System.Drawing.Size(603, 18)
        Me.lblDesc.TabIndex = 60
        Me.lblDesc.Text = "lblDesc"
        '
        'lblBusinessDate
        '
        Me.lblBusinessDate.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBusinessDate.Appearance.Options.UseFont = True
        Me.lblBusinessDate.Location = New System.Drawing.Point(211, 97)
        Me.lblBusinessDate.Margin = New System.Windows.Forms.Padding(4)
        Me.lblBusinessDate.Name = "lblBusinessDate"
        Me.lblBusinessDate.Size = New System.Drawing.Size(98, 18)
        Me.lblBusinessDate.TabIndex = 56
        Me.lblBusinessDate.Text = "01-Jan-3000"
        '
        'LblInfoBizDate
        '
        Me.LblInfoBizDate.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblInfoBizDate.Appearance.Image = CType(resources.GetObject("LblInfoBizDate.Appearance.Image"), System.Drawing.Image)
        Me.LblInfoBizDate.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblInfoBizDate.Appearance.Options.UseFont = True
        Me.LblInfoBizDate.Appearance.Options.UseImage = True
        Me.LblInfoBizDate.Appearance.Options.UseImageAlign = True
        Me.LblInfoBizDate.Appearance.Options.UseTextOptions = True
        Me.LblInfoBizDate.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LblInfoBizDate.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LblInfoBizDate.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblInfoBizDate.ImageOptions.Image = CType(resources.GetObject("LblInfoBizDate.ImageOptions.Image"), System.Drawing.Image)
        Me.LblInfoBizDate.Location = New System.Drawing.Point(61, 85)
        Me.LblInfoBizDate.Margin = New System.Windows.Forms.Padding(4)
        Me.LblInfoBizDate.Name = "LblInfoBizDate"
        Me.LblInfoBizDate.Size = New System.Drawing.Size(134, 44)
        Me.LblInfoBizDate.TabIndex = 56
        Me.LblInfoBizDate.Text = "Business Date:"
        '
        'lblEOD
        '
        Me.lblEOD.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEOD.Appearance.Options.UseFont = True
        Me.lblEOD.Location = New System.Drawing.Point(211, 137)
        Me.lblEOD.Margin = New System.Windows.Forms.Padding(4)
        Me.lblEOD.Name = "lblEOD"
        Me.lblEOD.Size = New System.Drawing.Size(40, 18)
        Me.lblEOD.TabIndex = 57
        Me.lblEOD.Text = "False"
        '
        'lblCurSeq
        '
        Me.lblCurSeq.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurSeq.Appearance.Options.UseFont = True
        Me.lblCurSeq.Location = New System.Drawing.Point(513, 137)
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
        Me.LblInfoSeq.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LblInfoSeq.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblInfoSeq.ImageOptions.Image = CType(resources.GetObject("LblInfoSeq.ImageOptions.Image"), System.Drawing.Image)
        Me.LblInfoSeq.Location = New System.Drawing.Point(360, 134)
        Me.LblInfoSeq.Margin = New System.Windows.Forms.Padding(4)
        Me.LblInfoSeq.Name = "LblInfoSeq"
        Me.LblInfoSeq.Size = New System.Drawing.Size(134, 25)
        Me.LblInfoSeq.TabIndex = 58
        Me.LblInfoSeq.Text = "Sequence:"
        '
        'LblInfoEOD
        '
        Me.LblInfoEOD.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblInfoEOD.Appearance.Image = CType(resources.GetObject("LblInfoEOD.Appearance.Image"), System.Drawing.Image)
        Me.LblInfoEOD.Appearance.Options.UseFont = True
        Me.LblInfoEOD.Appearance.Options.UseImage = True
        Me.LblInfoEOD.Appearance.Options.UseTextOptions = True
        Me.LblInfoEOD.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LblInfoEOD.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LblInfoEOD.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblInfoEOD.ImageOptions.Image = CType(resources.GetObject("LblInfoEOD.ImageOptions.Image"), System.Drawing.Image)
        Me.LblInfoEOD.Location = New System.Drawing.Point(61, 134)
        Me.LblInfoEOD.Margin = New System.Windows.Forms.Padding(4)
        Me.LblInfoEOD.Name = "LblInfoEOD"
        Me.LblInfoEOD.Size = New System.Drawing.Size(134, 25)
        Me.LblInfoEOD.TabIndex = 57
        Me.LblInfoEOD.Text = "EOD Flag:"
        '
        'DockPnWarning
        '
        Me.DockPnWarning.Controls.Add(Me.DockPnWarning_Container)
        Me.DockPnWarning.Dock = DevExpress.XtraBars.Docking.DockingStyle.Right
        Me.DockPnWarning.ID = New System.Guid("5497a68a-0f60-4e73-b468-35d56682035f")
        Me.DockPnWarning.Location = New System.Drawing.Point(1274, 190)
        Me.DockPnWarning.Margin = New System.Windows.Forms.Padding(4)
        Me.DockPnWarning.Name = "DockPnWarning"
        Me.DockPnWarning.Options.AllowFloating = False
        Me.DockPnWarning.Options.FloatOnDblClick = False
        Me.DockPnWarning.Options.ShowAutoHideButton = False
        Me.DockPnWarning.Options.ShowCloseButton = False
        Me.DockPnWarning.Options.ShowMaximizeButton = False
        Me.DockPnWarning.OriginalSize = New System.Drawing.Size(300, 175)
        Me.DockPnWarning.Size = New System.Drawing.Size(300, 761)
        Me.DockPnWarning.Text = "Warning"
        '
        'DockPnWarning_Container
        '
        Me.DockPnWarning_Container.Controls.Add(Me.PnWarning)
        Me.DockPnWarning_Container.Location = New System.Drawing.Point(6, 56)
        Me.DockPnWarning_Container.Margin = New System.Windows.Forms.Padding(4)
        Me.DockPnWarning_Container.Name = "DockPnWarning_Container"
        Me.DockPnWarning_Container.Size = New System.Drawing.Size(290, 701)
        Me.DockPnWarning_Container.TabIndex = 0
        '
        'PnWarning
        '
        Me.PnWarning.Controls.Add(Me.ListWarning)
        Me.PnWarning.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnWarning.Location = New System.Drawing.Point(0, 0)
        Me.PnWarning.Margin = New System.Windows.Forms.Padding(4)
        Me.PnWarning.Name = "PnWarning"
        Me.PnWarning.Size = New System.Drawing.Size(290, 701)
        Me.PnWarning.TabIndex = 0
        '
        'ListWarning
        '
        Me.ListWarning.Appearance.ForeColor = System.Drawing.Color.IndianRed
        Me.ListWarning.Appearance.Options.UseForeColor = True
        Me.ListWarning.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListWarning.HorizontalScrollbar = True
        Me.ListWarning.ItemHeight = 31
        Me.ListWarning.Location = New System.Drawing.Point(2, 2)
        Me.ListWarning.Margin = New System.Windows.Forms.Padding(4)
        Me.ListWarning.Name = "ListWarning"
        Me.ListWarning.Size = New System.Drawing.Size(286, 697)
        Me.ListWarning.TabIndex = 2
        '
        'DockPnProcess
        '
        Me.DockPnProcess.Controls.Add(Me.DockPnProcess_Container)
        Me.DockPnProcess.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.DockPnProcess.FloatVertical = True
        Me.DockPnProcess.ID = New System.Guid("414604ba-9e2f-45a8-b672-304042c7455a")
        Me.DockPnProcess.Location = New System.Drawing.Point(350, 190)
        Me.DockPnProcess.Margin = New System.Windows.Forms.Padding(4)
        Me.DockPnProcess.Name = "DockPnProcess"
        Me.DockPnProcess.Options.AllowFloating = False
        Me.DockPnProcess.Options.FloatOnDblClick = False
        Me.DockPnProcess.Options.ShowAutoHideButton = False
        Me.DockPnProcess.Options.ShowCloseButton = False
        Me.DockPnProcess.Options.ShowMaximizeButton = False
        Me.DockPnProcess.OriginalSize = New System.Drawing.Size(715, 175)
        Me.DockPnProcess.Size = New System.Drawing.Size(924, 761)
        Me.DockPnProcess.Text = "Processes"
        '
        'DockPnProcess_Container
        '
        Me.DockPnProcess_Container.Controls.Add(Me.PnGrid)
        Me.DockPnProcess_Container.Location = New System.Drawing.Point(4, 56)
        Me.DockPnProcess_Container.Margin = New System.Windows.Forms.Padding(4)
        Me.DockPnProcess_Container.Name = "DockPnProcess_Container"
        Me.DockPnProcess_Container.Size = New System.Drawing.Size(916, 701)
        Me.DockPnProcess_Container.TabIndex = 0
        '
        'PnGrid
        '
        Me.PnGrid.Controls.Add(Me.GridSeq)
        Me.PnGrid.Controls.Add(Me.FlowLayoutPanel1)
        Me.PnGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnGrid.Location = New System.Drawing.Point(0, 0)
        Me.PnGrid.Margin = New System.Windows.Forms.Padding(4)
        Me.PnGrid.Name = "PnGrid"
        Me.PnGrid.Size = New System.Drawing.Size(916, 701)
        Me.PnGrid.TabIndex = 51
        '
        'GridSeq
        '
        Me.GridSeq.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridSeq.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4)
        Me.GridSeq.Location = New System.Drawing.Point(2, 2)
        Me.GridSeq.MainView = Me.GridViewSeq
        Me.GridSeq.Margin = New System.Windows.Forms.Padding(4)
        Me.GridSeq.Name = "GridSeq"
        Me.GridSeq.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RPPgrBar, Me.RIChkCompleted})
        Me.GridSeq.Size = New System.Drawing.Size(912, 697)
        Me.GridSeq.TabIndex = 2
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
        Me.GridViewSeq.OptionsEditForm.PopupEditFormWidth = 933
        Me.GridViewSeq.OptionsMenu.EnableColumnMenu = False
        Me.GridViewSeq.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewSeq.OptionsSelection.UseIndicatorForSelection = False
        Me.GridViewSeq.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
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
        Me.col_No.FieldName = "SequenceNo"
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
        Me.col_Script.FieldName = "ScriptDesc"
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
        Me.RIChkCompleted.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgRadioItem1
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
        'UcRPSODEODScr
        '
        Me.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.DockPnCycleStatus)
        Me.Controls.Add(Me.DockPnCP)
        Me.Controls.Add(Me.DockPnProcess)
        Me.Controls.Add(Me.DockPnWarning)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "UcRPSODEODScr"
        Me.Size = New System.Drawing.Size(1574, 951)
        CType(Me.cboSeq, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DvpProcess, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadioGrpProcess.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DockManagerSODEOD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DockPnCP.ResumeLayout(False)
        Me.DockPnCP_Container.ResumeLayout(False)
        CType(Me.PnCP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnCP.ResumeLayout(False)
        Me.PnCP.PerformLayout()
        CType(Me.ChkSkip2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkSkip.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCycle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbProcessTypeID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DockPnCycleStatus.ResumeLayout(False)
        Me.DockPnCycleStatus_Container.ResumeLayout(False)
        CType(Me.PnCycleStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnCycleStatus.ResumeLayout(False)
        Me.PnCycleStatus.PerformLayout()
        CType(Me.PnBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnBar.ResumeLayout(False)
        CType(Me.PBarCycle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DockPnWarning.ResumeLayout(False)
        Me.DockPnWarning_Container.ResumeLayout(False)
        CType(Me.PnWarning, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnWarning.ResumeLayout(False)
        CType(Me.ListWarning, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DockPnProcess.ResumeLayout(False)
        Me.DockPnProcess_Container.ResumeLayout(False)
        CType(Me.PnGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnGrid.ResumeLayout(False)
        CType(Me.GridSeq, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewSeq, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RPPgrBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RIChkCompleted, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DvpAdHoc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents cboSeq As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents DvpProcess As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents DockManagerSODEOD As DevExpress.XtraBars.Docking.DockManager
    Friend WithEvents DockPnProcess As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents DockPnProcess_Container As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents DockPnWarning As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents DockPnWarning_Container As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents PnWarning As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ListWarning As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents DockPnCP As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents DockPnCP_Container As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents PnCP As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PnGrid As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridSeq As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewSeq As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents col_No As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents col_Script As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents col_ScriptID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents col_CurStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RPPgrBar As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents col_Message As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BtnRun As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnCheckTran As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnCheckHolding As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnTargetEOD As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ChkSkip As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CmbCycle As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents RadioGrpProcess As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LblProcess As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblCycle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblInfoBizDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblInfoSeq As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblInfoEOD As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCurSeq As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblEOD As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBusinessDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblProcessTypeID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbProcessTypeID As FendarenControls.FendarenLookUpEdit
    Friend WithEvents DvpAdHoc As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents DockPnCycleStatus As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents DockPnCycleStatus_Container As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents PnCycleStatus As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PBarCycle As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents PnBar As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblInfoCurrentProcess As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GvCol_Completed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RIChkCompleted As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents BtnUploadFile As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnSecLossMonitoring As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FlowLayoutPanel1 As FlowLayoutPanel
    Friend WithEvents btnPriceDownload As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnMIDENOCustodianDataImport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblCustLastRunTime As Label
    Friend WithEvents LblCustLastRun As Label
    Friend WithEvents ChkSkip2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnCheckPending As DevExpress.XtraEditors.SimpleButton
End Class
