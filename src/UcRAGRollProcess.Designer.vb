<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRAGRollProcess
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRAGRollProcess))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.pHeader = New System.Windows.Forms.Panel()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.LblHeaderDesc = New DevExpress.XtraEditors.LabelControl()
        Me.LblHeader = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.cmbCommAssetClass = New FendarenControls.FendarenLookUpEdit()
        Me.lblCommAssetClass = New DevExpress.XtraEditors.LabelControl()
        Me.cmbUTFStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.lblEndDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpEndDate = New DevExpress.XtraEditors.DateEdit()
        Me.grpMsg = New DevExpress.XtraEditors.GroupControl()
        Me.ListWarning = New DevExpress.XtraEditors.ListBoxControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LblMsg = New DevExpress.XtraEditors.LabelControl()
        Me.LblPercent = New DevExpress.XtraEditors.LabelControl()
        Me.PBarBatch = New DevExpress.XtraEditors.ProgressBarControl()
        Me.PanelBatch = New DevExpress.XtraEditors.PanelControl()
        Me.chkAll = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAgentPmt = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAgentTrailer = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAgentOvr = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAgentAcc = New DevExpress.XtraEditors.CheckEdit()
        Me.lblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.cmbAgentCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblAgentCode = New DevExpress.XtraEditors.LabelControl()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblStartPeriod = New DevExpress.XtraEditors.LabelControl()
        Me.BtnProcess = New DevExpress.XtraEditors.SimpleButton()
        Me.CmbTranType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.dtpStartDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblStartDate = New DevExpress.XtraEditors.LabelControl()
        Me.cmbAgentTo = New FendarenControls.FendarenLookUpEdit()
        Me.LblAgentTo = New DevExpress.XtraEditors.LabelControl()
        Me.DxVMonthly = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.DxVAdHoc = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.DxChgAgent = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.pHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.cmbCommAssetClass.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbUTFStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpMsg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpMsg.SuspendLayout()
        CType(Me.ListWarning, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PBarBatch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelBatch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBatch.SuspendLayout()
        CType(Me.chkAll.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAgentPmt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAgentTrailer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAgentOvr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAgentAcc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbAgentCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbTranType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpStartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbAgentTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxVMonthly, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxVAdHoc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxChgAgent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pHeader
        '
        Me.pHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.pHeader.Controls.Add(Me.PicHeader)
        Me.pHeader.Controls.Add(Me.LblHeaderDesc)
        Me.pHeader.Controls.Add(Me.LblHeader)
        Me.pHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pHeader.Location = New System.Drawing.Point(0, 0)
        Me.pHeader.Name = "pHeader"
        Me.pHeader.Size = New System.Drawing.Size(866, 66)
        Me.pHeader.TabIndex = 25
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = CType(resources.GetObject("PicHeader.EditValue"), Object)
        Me.PicHeader.Location = New System.Drawing.Point(26, 0)
        Me.PicHeader.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PicHeader.Size = New System.Drawing.Size(67, 68)
        Me.PicHeader.TabIndex = 6
        '
        'LblHeaderDesc
        '
        Me.LblHeaderDesc.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHeaderDesc.Appearance.ForeColor = System.Drawing.Color.White
        Me.LblHeaderDesc.Appearance.Options.UseFont = True
        Me.LblHeaderDesc.Appearance.Options.UseForeColor = True
        Me.LblHeaderDesc.Location = New System.Drawing.Point(124, 35)
        Me.LblHeaderDesc.Name = "LblHeaderDesc"
        Me.LblHeaderDesc.Size = New System.Drawing.Size(184, 20)
        Me.LblHeaderDesc.TabIndex = 1
        Me.LblHeaderDesc.Text = "Agency Rolling Process Screen"
        '
        'LblHeader
        '
        Me.LblHeader.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHeader.Appearance.ForeColor = System.Drawing.Color.White
        Me.LblHeader.Appearance.Options.UseFont = True
        Me.LblHeader.Appearance.Options.UseForeColor = True
        Me.LblHeader.Location = New System.Drawing.Point(124, 5)
        Me.LblHeader.Name = "LblHeader"
        Me.LblHeader.Size = New System.Drawing.Size(125, 28)
        Me.LblHeader.TabIndex = 0
        Me.LblHeader.Text = "Rolling Process"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.cmbCommAssetClass)
        Me.GroupControl1.Controls.Add(Me.lblCommAssetClass)
        Me.GroupControl1.Controls.Add(Me.cmbUTFStockCode)
        Me.GroupControl1.Controls.Add(Me.lblStockCode)
        Me.GroupControl1.Controls.Add(Me.lblEndDate)
        Me.GroupControl1.Controls.Add(Me.dtpEndDate)
        Me.GroupControl1.Controls.Add(Me.grpMsg)
        Me.GroupControl1.Controls.Add(Me.PanelControl1)
        Me.GroupControl1.Controls.Add(Me.PanelBatch)
        Me.GroupControl1.Controls.Add(Me.lblFundCode)
        Me.GroupControl1.Controls.Add(Me.cmbAgentCode)
        Me.GroupControl1.Controls.Add(Me.lblAgentCode)
        Me.GroupControl1.Controls.Add(Me.cmbFundCode)
        Me.GroupControl1.Controls.Add(Me.lblStartPeriod)
        Me.GroupControl1.Controls.Add(Me.BtnProcess)
        Me.GroupControl1.Controls.Add(Me.CmbTranType)
        Me.GroupControl1.Controls.Add(Me.LabelControl6)
        Me.GroupControl1.Controls.Add(Me.dtpStartDate)
        Me.GroupControl1.Controls.Add(Me.lblStartDate)
        Me.GroupControl1.Controls.Add(Me.cmbAgentTo)
        Me.GroupControl1.Controls.Add(Me.LblAgentTo)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 66)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(866, 633)
        Me.GroupControl1.TabIndex = 26
        Me.GroupControl1.Text = "Filter Criteria"
        '
        'cmbCommAssetClass
        '
        Me.cmbCommAssetClass.Location = New System.Drawing.Point(150, 384)
        Me.cmbCommAssetClass.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbCommAssetClass.Name = "cmbCommAssetClass"
        Me.cmbCommAssetClass.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbCommAssetClass.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCommAssetClass.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cmbCommAssetClass.Properties.DropDownRows = 8
        Me.cmbCommAssetClass.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbCommAssetClass.Properties.HotTrackItems = False
        Me.cmbCommAssetClass.Properties.NullText = ""
        Me.cmbCommAssetClass.Properties.PopupWidth = 408
        Me.cmbCommAssetClass.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCommAssetClass.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbCommAssetClass.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCommAssetClass.Size = New System.Drawing.Size(151, 22)
        ToolTipTitleItem1.Text = "Commission Asset Class"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Please Enter Commission Asset Class (For Agnet Override Only)"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.cmbCommAssetClass.SuperTip = SuperToolTip1
        Me.cmbCommAssetClass.TabIndex = 63
        '
        'lblCommAssetClass
        '
        Me.lblCommAssetClass.Location = New System.Drawing.Point(26, 387)
        Me.lblCommAssetClass.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblCommAssetClass.Name = "lblCommAssetClass"
        Me.lblCommAssetClass.Size = New System.Drawing.Size(111, 16)
        Me.lblCommAssetClass.TabIndex = 64
        Me.lblCommAssetClass.Text = "Comm Asset Class:"
        '
        'cmbUTFStockCode
        '
        Me.cmbUTFStockCode.Location = New System.Drawing.Point(150, 354)
        Me.cmbUTFStockCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbUTFStockCode.Name = "cmbUTFStockCode"
        Me.cmbUTFStockCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbUTFStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbUTFStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cmbUTFStockCode.Properties.DropDownRows = 8
        Me.cmbUTFStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbUTFStockCode.Properties.HotTrackItems = False
        Me.cmbUTFStockCode.Properties.NullText = ""
        Me.cmbUTFStockCode.Properties.PopupWidth = 408
        Me.cmbUTFStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbUTFStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbUTFStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbUTFStockCode.Size = New System.Drawing.Size(151, 22)
        ToolTipTitleItem2.Text = "UTF Stock Security Code (For Agent Trailer Only)"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Please Enter UTF Stock Security Code"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.cmbUTFStockCode.SuperTip = SuperToolTip2
        Me.cmbUTFStockCode.TabIndex = 13
        '
        'lblStockCode
        '
        Me.lblStockCode.Location = New System.Drawing.Point(26, 357)
        Me.lblStockCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblStockCode.Name = "lblStockCode"
        Me.lblStockCode.Size = New System.Drawing.Size(96, 16)
        Me.lblStockCode.TabIndex = 62
        Me.lblStockCode.Text = "UTF Stock Code:"
        '
        'lblEndDate
        '
        Me.lblEndDate.Location = New System.Drawing.Point(26, 267)
        Me.lblEndDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblEndDate.Name = "lblEndDate"
        Me.lblEndDate.Size = New System.Drawing.Size(56, 16)
        Me.lblEndDate.TabIndex = 58
        Me.lblEndDate.Text = "End Date:"
        '
        'dtpEndDate
        '
        Me.dtpEndDate.EditValue = Nothing
        Me.dtpEndDate.Location = New System.Drawing.Point(151, 263)
        Me.dtpEndDate.Margin = New System.Windows.Forms.Padding(2)
        Me.dtpEndDate.Name = "dtpEndDate"
        Me.dtpEndDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpEndDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpEndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpEndDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpEndDate.Size = New System.Drawing.Size(151, 22)
        Me.dtpEndDate.TabIndex = 10
        '
        'grpMsg
        '
        Me.grpMsg.Controls.Add(Me.ListWarning)
        Me.grpMsg.Dock = System.Windows.Forms.DockStyle.Right
        Me.grpMsg.Location = New System.Drawing.Point(564, 28)
        Me.grpMsg.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpMsg.Name = "grpMsg"
        Me.grpMsg.Size = New System.Drawing.Size(300, 528)
        Me.grpMsg.TabIndex = 40
        Me.grpMsg.Text = "Message(s)"
        '
        'ListWarning
        '
        Me.ListWarning.Appearance.Options.UseTextOptions = True
        Me.ListWarning.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ListWarning.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListWarning.Location = New System.Drawing.Point(2, 28)
        Me.ListWarning.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ListWarning.Name = "ListWarning"
        Me.ListWarning.Size = New System.Drawing.Size(296, 498)
        Me.ListWarning.TabIndex = 1
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.LblMsg)
        Me.PanelControl1.Controls.Add(Me.LblPercent)
        Me.PanelControl1.Controls.Add(Me.PBarBatch)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(2, 556)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(862, 75)
        Me.PanelControl1.TabIndex = 54
        '
        'LblMsg
        '
        Me.LblMsg.Location = New System.Drawing.Point(16, 40)
        Me.LblMsg.Name = "LblMsg"
        Me.LblMsg.Size = New System.Drawing.Size(86, 16)
        Me.LblMsg.TabIndex = 2
        Me.LblMsg.Text = "Processing - ..."
        '
        'LblPercent
        '
        Me.LblPercent.Appearance.Options.UseTextOptions = True
        Me.LblPercent.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LblPercent.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LblPercent.Location = New System.Drawing.Point(848, 40)
        Me.LblPercent.Name = "LblPercent"
        Me.LblPercent.Size = New System.Drawing.Size(151, 16)
        Me.LblPercent.TabIndex = 1
        Me.LblPercent.Text = "0%"
        '
        'PBarBatch
        '
        Me.PBarBatch.Dock = System.Windows.Forms.DockStyle.Top
        Me.PBarBatch.Location = New System.Drawing.Point(2, 2)
        Me.PBarBatch.Name = "PBarBatch"
        Me.PBarBatch.Size = New System.Drawing.Size(858, 34)
        Me.PBarBatch.TabIndex = 0
        '
        'PanelBatch
        '
        Me.PanelBatch.Controls.Add(Me.chkAll)
        Me.PanelBatch.Controls.Add(Me.chkAgentPmt)
        Me.PanelBatch.Controls.Add(Me.chkAgentTrailer)
        Me.PanelBatch.Controls.Add(Me.chkAgentOvr)
        Me.PanelBatch.Controls.Add(Me.chkAgentAcc)
        Me.PanelBatch.Location = New System.Drawing.Point(151, 67)
        Me.PanelBatch.Name = "PanelBatch"
        Me.PanelBatch.Size = New System.Drawing.Size(339, 157)
        Me.PanelBatch.TabIndex = 53
        '
        'chkAll
        '
        Me.chkAll.Location = New System.Drawing.Point(16, 13)
        Me.chkAll.Name = "chkAll"
        Me.chkAll.Properties.Caption = "Check All"
        Me.chkAll.Size = New System.Drawing.Size(319, 21)
        Me.chkAll.TabIndex = 2
        '
        'chkAgentPmt
        '
        Me.chkAgentPmt.Location = New System.Drawing.Point(16, 120)
        Me.chkAgentPmt.Name = "chkAgentPmt"
        Me.chkAgentPmt.Properties.Caption = "Agent Payment"
        Me.chkAgentPmt.Size = New System.Drawing.Size(319, 21)
        Me.chkAgentPmt.TabIndex = 7
        '
        'chkAgentTrailer
        '
        Me.chkAgentTrailer.Location = New System.Drawing.Point(16, 67)
        Me.chkAgentTrailer.Name = "chkAgentTrailer"
        Me.chkAgentTrailer.Properties.Caption = "Agent Trailer"
        Me.chkAgentTrailer.Size = New System.Drawing.Size(319, 21)
        Me.chkAgentTrailer.TabIndex = 6
        '
        'chkAgentOvr
        '
        Me.chkAgentOvr.Location = New System.Drawing.Point(16, 93)
        Me.chkAgentOvr.Name = "chkAgentOvr"
        Me.chkAgentOvr.Properties.Caption = "Agent Override"
        Me.chkAgentOvr.Size = New System.Drawing.Size(319, 21)
        Me.chkAgentOvr.TabIndex = 4
        '
        'chkAgentAcc
        '
        Me.chkAgentAcc.Location = New System.Drawing.Point(16, 40)
        Me.chkAgentAcc.Name = "chkAgentAcc"
        Me.chkAgentAcc.Properties.Caption = "Agent Account History"
        Me.chkAgentAcc.Size = New System.Drawing.Size(319, 21)
        Me.chkAgentAcc.TabIndex = 3
        '
        'lblFundCode
        '
        Me.lblFundCode.Location = New System.Drawing.Point(26, 329)
        Me.lblFundCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblFundCode.Name = "lblFundCode"
        Me.lblFundCode.Size = New System.Drawing.Size(97, 16)
        Me.lblFundCode.TabIndex = 48
        Me.lblFundCode.Text = "Port. Fund Code:"
        '
        'cmbAgentCode
        '
        Me.cmbAgentCode.Location = New System.Drawing.Point(151, 294)
        Me.cmbAgentCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbAgentCode.Name = "cmbAgentCode"
        Me.cmbAgentCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbAgentCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbAgentCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbAgentCode.Properties.DropDownRows = 8
        Me.cmbAgentCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbAgentCode.Properties.HotTrackItems = False
        Me.cmbAgentCode.Properties.NullText = ""
        Me.cmbAgentCode.Properties.PopupWidth = 408
        Me.cmbAgentCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbAgentCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbAgentCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbAgentCode.Size = New System.Drawing.Size(151, 22)
        ToolTipTitleItem3.Text = "Agent Code"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Please Enter Agent Code"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.cmbAgentCode.SuperTip = SuperToolTip3
        Me.cmbAgentCode.TabIndex = 11
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.DxVMonthly.SetValidationRule(Me.cmbAgentCode, ConditionValidationRule1)
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.DxVAdHoc.SetValidationRule(Me.cmbAgentCode, ConditionValidationRule2)
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.DxChgAgent.SetValidationRule(Me.cmbAgentCode, ConditionValidationRule3)
        '
        'lblAgentCode
        '
        Me.lblAgentCode.Location = New System.Drawing.Point(26, 297)
        Me.lblAgentCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblAgentCode.Name = "lblAgentCode"
        Me.lblAgentCode.Size = New System.Drawing.Size(71, 16)
        Me.lblAgentCode.TabIndex = 50
        Me.lblAgentCode.Text = "Agent Code:"
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(151, 324)
        Me.cmbFundCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.PopupWidth = 408
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(151, 22)
        ToolTipTitleItem4.Text = "Fund Code"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Please Enter Fund Code"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.cmbFundCode.SuperTip = SuperToolTip4
        Me.cmbFundCode.TabIndex = 12
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.DxVMonthly.SetValidationRule(Me.cmbFundCode, ConditionValidationRule4)
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.DxVAdHoc.SetValidationRule(Me.cmbFundCode, ConditionValidationRule5)
        '
        'lblStartPeriod
        '
        Me.lblStartPeriod.Location = New System.Drawing.Point(26, 235)
        Me.lblStartPeriod.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblStartPeriod.Name = "lblStartPeriod"
        Me.lblStartPeriod.Size = New System.Drawing.Size(73, 16)
        Me.lblStartPeriod.TabIndex = 43
        Me.lblStartPeriod.Text = "Start Period:"
        '
        'BtnProcess
        '
        Me.BtnProcess.ImageOptions.Image = Global.ObreRo.My.Resources.Resources.RollTransaction
        Me.BtnProcess.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnProcess.Location = New System.Drawing.Point(191, 440)
        Me.BtnProcess.Name = "BtnProcess"
        Me.BtnProcess.Size = New System.Drawing.Size(110, 72)
        Me.BtnProcess.TabIndex = 14
        Me.BtnProcess.Text = "Process"
        '
        'CmbTranType
        '
        Me.CmbTranType.Location = New System.Drawing.Point(151, 39)
        Me.CmbTranType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbTranType.Name = "CmbTranType"
        Me.CmbTranType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbTranType.Properties.Appearance.Options.UseBackColor = True
        Me.CmbTranType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbTranType.Properties.Items.AddRange(New Object() {"Monthly Agent Process", "Agent Base Commission", "Change Agent"})
        Me.CmbTranType.Size = New System.Drawing.Size(177, 22)
        Me.CmbTranType.TabIndex = 1
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(26, 41)
        Me.LabelControl6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(58, 16)
        Me.LabelControl6.TabIndex = 35
        Me.LabelControl6.Text = "Roll Type:"
        '
        'dtpStartDate
        '
        Me.dtpStartDate.EditValue = Nothing
        Me.dtpStartDate.Location = New System.Drawing.Point(151, 231)
        Me.dtpStartDate.Margin = New System.Windows.Forms.Padding(2)
        Me.dtpStartDate.Name = "dtpStartDate"
        Me.dtpStartDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpStartDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpStartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpStartDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpStartDate.Size = New System.Drawing.Size(151, 22)
        Me.dtpStartDate.TabIndex = 9
        '
        'lblStartDate
        '
        Me.lblStartDate.Location = New System.Drawing.Point(26, 235)
        Me.lblStartDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.Size = New System.Drawing.Size(63, 16)
        Me.lblStartDate.TabIndex = 57
        Me.lblStartDate.Text = "Start Date:"
        '
        'cmbAgentTo
        '
        Me.cmbAgentTo.Location = New System.Drawing.Point(151, 324)
        Me.cmbAgentTo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbAgentTo.Name = "cmbAgentTo"
        Me.cmbAgentTo.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbAgentTo.Properties.Appearance.Options.UseBackColor = True
        Me.cmbAgentTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbAgentTo.Properties.DropDownRows = 8
        Me.cmbAgentTo.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbAgentTo.Properties.HotTrackItems = False
        Me.cmbAgentTo.Properties.NullText = ""
        Me.cmbAgentTo.Properties.PopupWidth = 408
        Me.cmbAgentTo.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbAgentTo.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbAgentTo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbAgentTo.Size = New System.Drawing.Size(150, 22)
        ToolTipTitleItem5.Text = "Agent Code"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Please Enter Agent Code"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.cmbAgentTo.SuperTip = SuperToolTip5
        Me.cmbAgentTo.TabIndex = 59
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.DxChgAgent.SetValidationRule(Me.cmbAgentTo, ConditionValidationRule6)
        '
        'LblAgentTo
        '
        Me.LblAgentTo.Location = New System.Drawing.Point(26, 329)
        Me.LblAgentTo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblAgentTo.Name = "LblAgentTo"
        Me.LblAgentTo.Size = New System.Drawing.Size(57, 16)
        Me.LblAgentTo.TabIndex = 60
        Me.LblAgentTo.Text = "Agent To:"
        '
        'UcRAGRollProcess
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.pHeader)
        Me.Name = "UcRAGRollProcess"
        Me.Size = New System.Drawing.Size(866, 699)
        Me.pHeader.ResumeLayout(False)
        Me.pHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.cmbCommAssetClass.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbUTFStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpMsg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpMsg.ResumeLayout(False)
        CType(Me.ListWarning, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.PBarBatch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelBatch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBatch.ResumeLayout(False)
        CType(Me.chkAll.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAgentPmt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAgentTrailer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAgentOvr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAgentAcc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbAgentCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbTranType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpStartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbAgentTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxVMonthly, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxVAdHoc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxChgAgent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pHeader As Panel
    Friend WithEvents LblHeaderDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblHeader As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelBatch As DevExpress.XtraEditors.PanelControl
    Friend WithEvents chkAll As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkAgentPmt As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkAgentTrailer As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkAgentOvr As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkAgentAcc As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbAgentCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblAgentCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblStartPeriod As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpMsg As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ListWarning As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents CmbTranType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents DxVMonthly As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblMsg As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblPercent As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PBarBatch As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents dtpEndDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtpStartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblEndDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblStartDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnProcess As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DxVAdHoc As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents cmbAgentTo As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblAgentTo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DxChgAgent As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents cmbUTFStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbCommAssetClass As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblCommAssetClass As DevExpress.XtraEditors.LabelControl
End Class
