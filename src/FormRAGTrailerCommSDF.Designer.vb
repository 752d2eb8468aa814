<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRAGTrailerCommSDF
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRAGTrailerCommSDF))
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.PcHeader = New DevExpress.XtraEditors.PanelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.lblOvrTrailerRate = New DevExpress.XtraEditors.LabelControl()
        Me.TxtOvrTrailerRate = New DevExpress.XtraEditors.TextEdit()
        Me.cmbRank = New FendarenControls.FendarenLookUpEdit()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.dtpEffectiveDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblEffectiveDate = New DevExpress.XtraEditors.LabelControl()
        Me.CmbTrailerComType = New FendarenControls.FendarenLookUpEdit()
        Me.LblTrailerCommType = New DevExpress.XtraEditors.LabelControl()
        Me.LblRank = New DevExpress.XtraEditors.LabelControl()
        Me.cmbBaseFlag = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LblBaseFlag = New DevExpress.XtraEditors.LabelControl()
        Me.LblTrailerRate = New DevExpress.XtraEditors.LabelControl()
        Me.CmbAgentCom = New FendarenControls.FendarenLookUpEdit()
        Me.LblAgentCommCat = New DevExpress.XtraEditors.LabelControl()
        Me.TxtTrailerRate = New DevExpress.XtraEditors.TextEdit()
        Me.dvpData = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.cmbThChargeCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblThChargeCode = New DevExpress.XtraEditors.LabelControl()
        Me.cmbCurrency = New FendarenControls.FendarenLookUpEdit()
        Me.lblCurrency = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PcHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PcHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.TxtOvrTrailerRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRank.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEffectiveDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEffectiveDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbTrailerComType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBaseFlag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbAgentCom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTrailerRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbThChargeCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PcHeader
        '
        Me.PcHeader.Controls.Add(Me.PicHeader)
        Me.PcHeader.Controls.Add(Me.LblTitle)
        Me.PcHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PcHeader.Location = New System.Drawing.Point(0, 0)
        Me.PcHeader.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.PcHeader.Name = "PcHeader"
        Me.PcHeader.Size = New System.Drawing.Size(1073, 125)
        Me.PcHeader.TabIndex = 14
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = CType(resources.GetObject("PicHeader.EditValue"), Object)
        Me.PicHeader.Location = New System.Drawing.Point(55, 9)
        Me.PicHeader.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PicHeader.Size = New System.Drawing.Size(113, 106)
        Me.PicHeader.TabIndex = 3
        '
        'LblTitle
        '
        Me.LblTitle.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.Appearance.Options.UseFont = True
        Me.LblTitle.Location = New System.Drawing.Point(207, 19)
        Me.LblTitle.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(320, 45)
        Me.LblTitle.TabIndex = 1
        Me.LblTitle.Text = "Trailer Commission SDF"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.lblCurrency)
        Me.GroupControl1.Controls.Add(Me.cmbCurrency)
        Me.GroupControl1.Controls.Add(Me.lblThChargeCode)
        Me.GroupControl1.Controls.Add(Me.cmbThChargeCode)
        Me.GroupControl1.Controls.Add(Me.lblOvrTrailerRate)
        Me.GroupControl1.Controls.Add(Me.TxtOvrTrailerRate)
        Me.GroupControl1.Controls.Add(Me.cmbRank)
        Me.GroupControl1.Controls.Add(Me.btnSave)
        Me.GroupControl1.Controls.Add(Me.dtpEffectiveDate)
        Me.GroupControl1.Controls.Add(Me.lblEffectiveDate)
        Me.GroupControl1.Controls.Add(Me.CmbTrailerComType)
        Me.GroupControl1.Controls.Add(Me.LblTrailerCommType)
        Me.GroupControl1.Controls.Add(Me.LblRank)
        Me.GroupControl1.Controls.Add(Me.cmbBaseFlag)
        Me.GroupControl1.Controls.Add(Me.LblBaseFlag)
        Me.GroupControl1.Controls.Add(Me.LblTrailerRate)
        Me.GroupControl1.Controls.Add(Me.CmbAgentCom)
        Me.GroupControl1.Controls.Add(Me.LblAgentCommCat)
        Me.GroupControl1.Controls.Add(Me.TxtTrailerRate)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 125)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1073, 696)
        Me.GroupControl1.TabIndex = 15
        Me.GroupControl1.Text = "Trailer Commission Details"
        '
        'lblOvrTrailerRate
        '
        Me.lblOvrTrailerRate.Location = New System.Drawing.Point(146, 447)
        Me.lblOvrTrailerRate.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.lblOvrTrailerRate.Name = "lblOvrTrailerRate"
        Me.lblOvrTrailerRate.Size = New System.Drawing.Size(221, 25)
        Me.lblOvrTrailerRate.TabIndex = 54
        Me.lblOvrTrailerRate.Text = "Overriding Trailer Rate:"
        '
        'TxtOvrTrailerRate
        '
        Me.TxtOvrTrailerRate.Location = New System.Drawing.Point(447, 440)
        Me.TxtOvrTrailerRate.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.TxtOvrTrailerRate.Name = "TxtOvrTrailerRate"
        Me.TxtOvrTrailerRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtOvrTrailerRate.Properties.Appearance.Options.UseBackColor = True
        Me.TxtOvrTrailerRate.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.TxtOvrTrailerRate.Properties.MaskSettings.Set("mask", "p6")
        Me.TxtOvrTrailerRate.Size = New System.Drawing.Size(300, 40)
        Me.TxtOvrTrailerRate.TabIndex = 10
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.TxtOvrTrailerRate, ConditionValidationRule1)
        '
        'cmbRank
        '
        Me.cmbRank.Location = New System.Drawing.Point(447, 162)
        Me.cmbRank.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.cmbRank.Name = "cmbRank"
        Me.cmbRank.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbRank.Properties.Appearance.Options.UseBackColor = True
        Me.cmbRank.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.cmbRank.Properties.DropDownRows = 8
        Me.cmbRank.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbRank.Properties.HotTrackItems = False
        Me.cmbRank.Properties.NullText = ""
        Me.cmbRank.Properties.PopupWidth = 699
        Me.cmbRank.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbRank.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbRank.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbRank.Size = New System.Drawing.Size(300, 40)
        Me.cmbRank.TabIndex = 4
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.cmbRank, ConditionValidationRule2)
        '
        'btnSave
        '
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSave.Location = New System.Drawing.Point(786, 524)
        Me.btnSave.LookAndFeel.SkinName = "Money Twins"
        Me.btnSave.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.btnSave.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(189, 114)
        ToolTipTitleItem2.Text = "Save"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Click To Save Trailer Commission"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.btnSave.SuperTip = SuperToolTip2
        Me.btnSave.TabIndex = 11
        Me.btnSave.Text = "&Save"
        '
        'dtpEffectiveDate
        '
        Me.dtpEffectiveDate.EditValue = Nothing
        Me.dtpEffectiveDate.Location = New System.Drawing.Point(447, 73)
        Me.dtpEffectiveDate.Margin = New System.Windows.Forms.Padding(5)
        Me.dtpEffectiveDate.Name = "dtpEffectiveDate"
        Me.dtpEffectiveDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpEffectiveDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpEffectiveDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.dtpEffectiveDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.dtpEffectiveDate.Size = New System.Drawing.Size(300, 40)
        Me.dtpEffectiveDate.TabIndex = 1
        '
        'lblEffectiveDate
        '
        Me.lblEffectiveDate.Location = New System.Drawing.Point(146, 77)
        Me.lblEffectiveDate.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.lblEffectiveDate.Name = "lblEffectiveDate"
        Me.lblEffectiveDate.Size = New System.Drawing.Size(137, 25)
        Me.lblEffectiveDate.TabIndex = 51
        Me.lblEffectiveDate.Text = "Effective Date:"
        '
        'CmbTrailerComType
        '
        Me.CmbTrailerComType.Location = New System.Drawing.Point(447, 249)
        Me.CmbTrailerComType.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.CmbTrailerComType.Name = "CmbTrailerComType"
        Me.CmbTrailerComType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbTrailerComType.Properties.Appearance.Options.UseBackColor = True
        Me.CmbTrailerComType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.CmbTrailerComType.Properties.DropDownRows = 8
        Me.CmbTrailerComType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbTrailerComType.Properties.HotTrackItems = False
        Me.CmbTrailerComType.Properties.NullText = ""
        Me.CmbTrailerComType.Properties.PopupWidth = 699
        Me.CmbTrailerComType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbTrailerComType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbTrailerComType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbTrailerComType.Size = New System.Drawing.Size(300, 40)
        Me.CmbTrailerComType.TabIndex = 6
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.CmbTrailerComType, ConditionValidationRule3)
        '
        'LblTrailerCommType
        '
        Me.LblTrailerCommType.Location = New System.Drawing.Point(146, 256)
        Me.LblTrailerCommType.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.LblTrailerCommType.Name = "LblTrailerCommType"
        Me.LblTrailerCommType.Size = New System.Drawing.Size(237, 25)
        Me.LblTrailerCommType.TabIndex = 25
        Me.LblTrailerCommType.Text = "Trailer Commission Type:"
        '
        'LblRank
        '
        Me.LblRank.Location = New System.Drawing.Point(146, 168)
        Me.LblRank.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.LblRank.Name = "LblRank"
        Me.LblRank.Size = New System.Drawing.Size(53, 25)
        Me.LblRank.TabIndex = 21
        Me.LblRank.Text = "Rank:"
        '
        'cmbBaseFlag
        '
        Me.cmbBaseFlag.Location = New System.Drawing.Point(447, 294)
        Me.cmbBaseFlag.Margin = New System.Windows.Forms.Padding(5)
        Me.cmbBaseFlag.Name = "cmbBaseFlag"
        Me.cmbBaseFlag.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbBaseFlag.Properties.Appearance.Options.UseBackColor = True
        Me.cmbBaseFlag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.cmbBaseFlag.Properties.Items.AddRange(New Object() {"0 - Base", "1 - Threshold"})
        Me.cmbBaseFlag.Size = New System.Drawing.Size(300, 40)
        Me.cmbBaseFlag.TabIndex = 7
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.cmbBaseFlag, ConditionValidationRule4)
        '
        'LblBaseFlag
        '
        Me.LblBaseFlag.Location = New System.Drawing.Point(146, 301)
        Me.LblBaseFlag.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.LblBaseFlag.Name = "LblBaseFlag"
        Me.LblBaseFlag.Size = New System.Drawing.Size(97, 25)
        Me.LblBaseFlag.TabIndex = 20
        Me.LblBaseFlag.Text = "Base Flag:"
        '
        'LblTrailerRate
        '
        Me.LblTrailerRate.Location = New System.Drawing.Point(146, 349)
        Me.LblTrailerRate.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.LblTrailerRate.Name = "LblTrailerRate"
        Me.LblTrailerRate.Size = New System.Drawing.Size(116, 25)
        Me.LblTrailerRate.TabIndex = 17
        Me.LblTrailerRate.Text = "Trailer Rate:"
        '
        'CmbAgentCom
        '
        Me.CmbAgentCom.Location = New System.Drawing.Point(447, 117)
        Me.CmbAgentCom.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.CmbAgentCom.Name = "CmbAgentCom"
        Me.CmbAgentCom.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbAgentCom.Properties.Appearance.Options.UseBackColor = True
        Me.CmbAgentCom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.CmbAgentCom.Properties.DropDownRows = 8
        Me.CmbAgentCom.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbAgentCom.Properties.HotTrackItems = False
        Me.CmbAgentCom.Properties.NullText = ""
        Me.CmbAgentCom.Properties.PopupWidth = 699
        Me.CmbAgentCom.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbAgentCom.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbAgentCom.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbAgentCom.Size = New System.Drawing.Size(300, 40)
        Me.CmbAgentCom.TabIndex = 3
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.CmbAgentCom, ConditionValidationRule5)
        '
        'LblAgentCommCat
        '
        Me.LblAgentCommCat.Location = New System.Drawing.Point(146, 124)
        Me.LblAgentCommCat.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.LblAgentCommCat.Name = "LblAgentCommCat"
        Me.LblAgentCommCat.Size = New System.Drawing.Size(270, 25)
        Me.LblAgentCommCat.TabIndex = 7
        Me.LblAgentCommCat.Text = "Agent Commission Category:"
        '
        'TxtTrailerRate
        '
        Me.TxtTrailerRate.Location = New System.Drawing.Point(447, 342)
        Me.TxtTrailerRate.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.TxtTrailerRate.Name = "TxtTrailerRate"
        Me.TxtTrailerRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtTrailerRate.Properties.Appearance.Options.UseBackColor = True
        Me.TxtTrailerRate.Properties.Mask.EditMask = "p6"
        Me.TxtTrailerRate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtTrailerRate.Size = New System.Drawing.Size(300, 40)
        Me.TxtTrailerRate.TabIndex = 8
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.TxtTrailerRate, ConditionValidationRule6)
        '
        'cmbThChargeCode
        '
        Me.cmbThChargeCode.Location = New System.Drawing.Point(447, 391)
        Me.cmbThChargeCode.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.cmbThChargeCode.Name = "cmbThChargeCode"
        Me.cmbThChargeCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbThChargeCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbThChargeCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.cmbThChargeCode.Properties.DropDownRows = 8
        Me.cmbThChargeCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbThChargeCode.Properties.HotTrackItems = False
        Me.cmbThChargeCode.Properties.NullText = ""
        Me.cmbThChargeCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbThChargeCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbThChargeCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbThChargeCode.Size = New System.Drawing.Size(300, 40)
        Me.cmbThChargeCode.TabIndex = 9
        '
        'lblThChargeCode
        '
        Me.lblThChargeCode.Location = New System.Drawing.Point(146, 398)
        Me.lblThChargeCode.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.lblThChargeCode.Name = "lblThChargeCode"
        Me.lblThChargeCode.Size = New System.Drawing.Size(243, 25)
        Me.lblThChargeCode.TabIndex = 56
        Me.lblThChargeCode.Text = "Charge Code (Threshold):"
        '
        'cmbCurrency
        '
        Me.cmbCurrency.Location = New System.Drawing.Point(447, 206)
        Me.cmbCurrency.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.cmbCurrency.Name = "cmbCurrency"
        Me.cmbCurrency.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCurrency.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCurrency.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbCurrency.Properties.DropDownRows = 8
        Me.cmbCurrency.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbCurrency.Properties.HotTrackItems = False
        Me.cmbCurrency.Properties.NullText = ""
        Me.cmbCurrency.Properties.PopupWidth = 699
        Me.cmbCurrency.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbCurrency.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbCurrency.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCurrency.Size = New System.Drawing.Size(300, 40)
        Me.cmbCurrency.TabIndex = 5
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.cmbCurrency, ConditionValidationRule7)
        '
        'lblCurrency
        '
        Me.lblCurrency.Location = New System.Drawing.Point(146, 213)
        Me.lblCurrency.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.lblCurrency.Name = "lblCurrency"
        Me.lblCurrency.Size = New System.Drawing.Size(91, 25)
        Me.lblCurrency.TabIndex = 58
        Me.lblCurrency.Text = "Currency:"
        '
        'FormRAGTrailerCommSDF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1073, 821)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.PcHeader)
        Me.IconOptions.Image = CType(resources.GetObject("FormRAGTrailerCommSDF.IconOptions.Image"), System.Drawing.Image)
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.Name = "FormRAGTrailerCommSDF"
        Me.Text = "FormRAGTrailerCommSDF"
        CType(Me.PcHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PcHeader.ResumeLayout(False)
        Me.PcHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.TxtOvrTrailerRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRank.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEffectiveDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEffectiveDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbTrailerComType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBaseFlag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbAgentCom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTrailerRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbThChargeCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PcHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents dtpEffectiveDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblEffectiveDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbTrailerComType As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblTrailerCommType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblRank As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbBaseFlag As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LblBaseFlag As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblTrailerRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbAgentCom As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblAgentCommCat As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtTrailerRate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dvpData As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents cmbRank As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblOvrTrailerRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtOvrTrailerRate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbThChargeCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblThChargeCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCurrency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbCurrency As FendarenControls.FendarenLookUpEdit
End Class
