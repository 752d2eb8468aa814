<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcUTFAdHocProcess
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcUTFAdHocProcess))
        Me.cmbAgentTo = New FendarenControls.FendarenLookUpEdit()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.cmbAgentCode = New FendarenControls.FendarenLookUpEdit()
        Me.cmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.LblAgentTo = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.BtnProcess = New DevExpress.XtraEditors.SimpleButton()
        Me.lblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.lblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.lblAgentCode = New DevExpress.XtraEditors.LabelControl()
        Me.grpMsg = New DevExpress.XtraEditors.GroupControl()
        Me.ListWarning = New DevExpress.XtraEditors.ListBoxControl()
        Me.LblHeader = New DevExpress.XtraEditors.LabelControl()
        Me.CmbTranType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LblHeaderDesc = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LblMsg = New DevExpress.XtraEditors.LabelControl()
        Me.LblPercent = New DevExpress.XtraEditors.LabelControl()
        Me.PBarBatch = New DevExpress.XtraEditors.ProgressBarControl()
        Me.dtpAccDate = New DevExpress.XtraEditors.DateEdit()
        Me.DxVPrice = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.pHeader = New System.Windows.Forms.Panel()
        CType(Me.cmbAgentTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbAgentCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpMsg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpMsg.SuspendLayout()
        CType(Me.ListWarning, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbTranType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PBarBatch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAccDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxVPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.pHeader.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmbAgentTo
        '
        Me.cmbAgentTo.Location = New System.Drawing.Point(182, 243)
        Me.cmbAgentTo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmbAgentTo.Name = "cmbAgentTo"
        Me.cmbAgentTo.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbAgentTo.Properties.Appearance.Options.UseBackColor = True
        Me.cmbAgentTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbAgentTo.Properties.DropDownRows = 8
        Me.cmbAgentTo.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbAgentTo.Properties.HotTrackItems = False
        Me.cmbAgentTo.Properties.NullText = ""
        Me.cmbAgentTo.Properties.PopupWidth = 524
        Me.cmbAgentTo.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbAgentTo.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbAgentTo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbAgentTo.Size = New System.Drawing.Size(193, 26)
        ToolTipTitleItem1.Text = "Agent Code"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Please Enter Agent Code"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.cmbAgentTo.SuperTip = SuperToolTip1
        Me.cmbAgentTo.TabIndex = 54
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(182, 125)
        Me.cmbFundCode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.PopupWidth = 524
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(193, 26)
        ToolTipTitleItem2.Text = "Account Code"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Please Enter Account Code"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.cmbFundCode.SuperTip = SuperToolTip2
        Me.cmbFundCode.TabIndex = 51
        '
        'cmbAgentCode
        '
        Me.cmbAgentCode.Location = New System.Drawing.Point(182, 204)
        Me.cmbAgentCode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmbAgentCode.Name = "cmbAgentCode"
        Me.cmbAgentCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbAgentCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbAgentCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbAgentCode.Properties.DropDownRows = 8
        Me.cmbAgentCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbAgentCode.Properties.HotTrackItems = False
        Me.cmbAgentCode.Properties.NullText = ""
        Me.cmbAgentCode.Properties.PopupWidth = 524
        Me.cmbAgentCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbAgentCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbAgentCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbAgentCode.Size = New System.Drawing.Size(193, 26)
        ToolTipTitleItem3.Text = "Agent Code"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Please Enter Agent Code"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.cmbAgentCode.SuperTip = SuperToolTip3
        Me.cmbAgentCode.TabIndex = 47
        '
        'cmbStockCode
        '
        Me.cmbStockCode.Location = New System.Drawing.Point(182, 163)
        Me.cmbStockCode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmbStockCode.Name = "cmbStockCode"
        Me.cmbStockCode.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.cmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbStockCode.Properties.DropDownRows = 8
        Me.cmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbStockCode.Properties.HotTrackItems = False
        Me.cmbStockCode.Properties.NullText = ""
        Me.cmbStockCode.Properties.PopupWidth = 524
        Me.cmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbStockCode.Size = New System.Drawing.Size(193, 26)
        ToolTipTitleItem4.Text = "Fund Code"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Please Enter Fund Code"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.cmbStockCode.SuperTip = SuperToolTip4
        Me.cmbStockCode.TabIndex = 45
        '
        'LblAgentTo
        '
        Me.LblAgentTo.Location = New System.Drawing.Point(34, 249)
        Me.LblAgentTo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LblAgentTo.Name = "LblAgentTo"
        Me.LblAgentTo.Size = New System.Drawing.Size(72, 19)
        Me.LblAgentTo.TabIndex = 55
        Me.LblAgentTo.Text = "Agent To:"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(34, 90)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(76, 19)
        Me.LabelControl1.TabIndex = 43
        Me.LabelControl1.Text = "Start Date:"
        '
        'BtnProcess
        '
        Me.BtnProcess.ImageOptions.SvgImage = CType(resources.GetObject("BtnProcess.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BtnProcess.Location = New System.Drawing.Point(196, 306)
        Me.BtnProcess.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.BtnProcess.Name = "BtnProcess"
        Me.BtnProcess.Size = New System.Drawing.Size(178, 71)
        Me.BtnProcess.TabIndex = 41
        Me.BtnProcess.Text = "Process"
        '
        'lblFundCode
        '
        Me.lblFundCode.Location = New System.Drawing.Point(34, 130)
        Me.lblFundCode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblFundCode.Name = "lblFundCode"
        Me.lblFundCode.Size = New System.Drawing.Size(121, 19)
        Me.lblFundCode.TabIndex = 52
        Me.lblFundCode.Text = "Port. Fund Code:"
        '
        'lblStockCode
        '
        Me.lblStockCode.Location = New System.Drawing.Point(34, 168)
        Me.lblStockCode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblStockCode.Name = "lblStockCode"
        Me.lblStockCode.Size = New System.Drawing.Size(85, 19)
        Me.lblStockCode.TabIndex = 48
        Me.lblStockCode.Text = "Stock Code:"
        '
        'lblAgentCode
        '
        Me.lblAgentCode.Location = New System.Drawing.Point(34, 209)
        Me.lblAgentCode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblAgentCode.Name = "lblAgentCode"
        Me.lblAgentCode.Size = New System.Drawing.Size(89, 19)
        Me.lblAgentCode.TabIndex = 50
        Me.lblAgentCode.Text = "Agent Code:"
        '
        'grpMsg
        '
        Me.grpMsg.Controls.Add(Me.ListWarning)
        Me.grpMsg.Dock = System.Windows.Forms.DockStyle.Right
        Me.grpMsg.Location = New System.Drawing.Point(652, 34)
        Me.grpMsg.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpMsg.Name = "grpMsg"
        Me.grpMsg.Size = New System.Drawing.Size(386, 687)
        Me.grpMsg.TabIndex = 40
        Me.grpMsg.Text = "Message(s)"
        '
        'ListWarning
        '
        Me.ListWarning.Appearance.Options.UseTextOptions = True
        Me.ListWarning.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ListWarning.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListWarning.HorizontalScrollbar = True
        Me.ListWarning.Location = New System.Drawing.Point(2, 34)
        Me.ListWarning.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ListWarning.Name = "ListWarning"
        Me.ListWarning.Size = New System.Drawing.Size(382, 651)
        Me.ListWarning.TabIndex = 1
        '
        'LblHeader
        '
        Me.LblHeader.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHeader.Appearance.ForeColor = System.Drawing.Color.White
        Me.LblHeader.Appearance.Options.UseFont = True
        Me.LblHeader.Appearance.Options.UseForeColor = True
        Me.LblHeader.Location = New System.Drawing.Point(34, 9)
        Me.LblHeader.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblHeader.Name = "LblHeader"
        Me.LblHeader.Size = New System.Drawing.Size(203, 32)
        Me.LblHeader.TabIndex = 0
        Me.LblHeader.Text = "UTF Ad Hoc Process"
        '
        'CmbTranType
        '
        Me.CmbTranType.Location = New System.Drawing.Point(182, 45)
        Me.CmbTranType.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CmbTranType.Name = "CmbTranType"
        Me.CmbTranType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbTranType.Properties.Appearance.Options.UseBackColor = True
        Me.CmbTranType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbTranType.Properties.Items.AddRange(New Object() {"Reimport Price", "Re-Unitisation Process", "Change Agent Process"})
        Me.CmbTranType.Size = New System.Drawing.Size(227, 26)
        Me.CmbTranType.TabIndex = 36
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(34, 50)
        Me.LabelControl6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(73, 19)
        Me.LabelControl6.TabIndex = 35
        Me.LabelControl6.Text = "Tran Type"
        '
        'LblHeaderDesc
        '
        Me.LblHeaderDesc.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHeaderDesc.Appearance.ForeColor = System.Drawing.Color.White
        Me.LblHeaderDesc.Appearance.Options.UseFont = True
        Me.LblHeaderDesc.Appearance.Options.UseForeColor = True
        Me.LblHeaderDesc.Location = New System.Drawing.Point(34, 43)
        Me.LblHeaderDesc.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblHeaderDesc.Name = "LblHeaderDesc"
        Me.LblHeaderDesc.Size = New System.Drawing.Size(199, 25)
        Me.LblHeaderDesc.TabIndex = 1
        Me.LblHeaderDesc.Text = "UTF Ad Hoc Process Screen"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.LblMsg)
        Me.PanelControl1.Controls.Add(Me.LblPercent)
        Me.PanelControl1.Controls.Add(Me.PBarBatch)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 712)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1040, 89)
        Me.PanelControl1.TabIndex = 29
        '
        'LblMsg
        '
        Me.LblMsg.Location = New System.Drawing.Point(20, 49)
        Me.LblMsg.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblMsg.Name = "LblMsg"
        Me.LblMsg.Size = New System.Drawing.Size(106, 19)
        Me.LblMsg.TabIndex = 2
        Me.LblMsg.Text = "Processing - ..."
        '
        'LblPercent
        '
        Me.LblPercent.Appearance.Options.UseTextOptions = True
        Me.LblPercent.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LblPercent.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LblPercent.Location = New System.Drawing.Point(1090, 49)
        Me.LblPercent.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblPercent.Name = "LblPercent"
        Me.LblPercent.Size = New System.Drawing.Size(193, 19)
        Me.LblPercent.TabIndex = 1
        Me.LblPercent.Text = "0%"
        '
        'PBarBatch
        '
        Me.PBarBatch.Dock = System.Windows.Forms.DockStyle.Top
        Me.PBarBatch.Location = New System.Drawing.Point(2, 2)
        Me.PBarBatch.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.PBarBatch.Name = "PBarBatch"
        Me.PBarBatch.Size = New System.Drawing.Size(1036, 40)
        Me.PBarBatch.TabIndex = 0
        '
        'dtpAccDate
        '
        Me.dtpAccDate.EditValue = Nothing
        Me.dtpAccDate.EnterMoveNextControl = True
        Me.dtpAccDate.Location = New System.Drawing.Point(182, 85)
        Me.dtpAccDate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.dtpAccDate.Name = "dtpAccDate"
        Me.dtpAccDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpAccDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpAccDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpAccDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpAccDate.Size = New System.Drawing.Size(193, 26)
        Me.dtpAccDate.TabIndex = 8
        Me.dtpAccDate.ToolTip = "All the Transaction greater than this date will be downloaded"
        Me.dtpAccDate.Visible = False
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.cmbAgentTo)
        Me.GroupControl1.Controls.Add(Me.LblAgentTo)
        Me.GroupControl1.Controls.Add(Me.lblFundCode)
        Me.GroupControl1.Controls.Add(Me.cmbFundCode)
        Me.GroupControl1.Controls.Add(Me.lblStockCode)
        Me.GroupControl1.Controls.Add(Me.cmbAgentCode)
        Me.GroupControl1.Controls.Add(Me.lblAgentCode)
        Me.GroupControl1.Controls.Add(Me.cmbStockCode)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Controls.Add(Me.BtnProcess)
        Me.GroupControl1.Controls.Add(Me.grpMsg)
        Me.GroupControl1.Controls.Add(Me.CmbTranType)
        Me.GroupControl1.Controls.Add(Me.LabelControl6)
        Me.GroupControl1.Controls.Add(Me.dtpAccDate)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 78)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1040, 723)
        Me.GroupControl1.TabIndex = 28
        Me.GroupControl1.Text = "Filter Criteria"
        '
        'pHeader
        '
        Me.pHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.pHeader.Controls.Add(Me.LblHeaderDesc)
        Me.pHeader.Controls.Add(Me.LblHeader)
        Me.pHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pHeader.Location = New System.Drawing.Point(0, 0)
        Me.pHeader.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.pHeader.Name = "pHeader"
        Me.pHeader.Size = New System.Drawing.Size(1040, 78)
        Me.pHeader.TabIndex = 27
        '
        'UcUTFAdHocProcess
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.pHeader)
        Me.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Name = "UcUTFAdHocProcess"
        Me.Size = New System.Drawing.Size(1040, 801)
        CType(Me.cmbAgentTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbAgentCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpMsg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpMsg.ResumeLayout(False)
        CType(Me.ListWarning, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbTranType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.PBarBatch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAccDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxVPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        Me.pHeader.ResumeLayout(False)
        Me.pHeader.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents cmbAgentTo As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbAgentCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblAgentTo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnProcess As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAgentCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpMsg As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ListWarning As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents LblHeader As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbTranType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblHeaderDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblMsg As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblPercent As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PBarBatch As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents dtpAccDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DxVPrice As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents pHeader As Panel
End Class
