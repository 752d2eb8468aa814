<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRAGCampaignSDF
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRAGCampaignSDF))
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule8 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.PcHeader = New DevExpress.XtraEditors.PanelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.cmbCommCalcBasis = New FendarenControls.FendarenLookUpEdit()
        Me.cmbDescription = New DevExpress.XtraEditors.TextEdit()
        Me.cmbCommAdjRate = New DevExpress.XtraEditors.TextEdit()
        Me.cmbUpfrontAdjRate = New DevExpress.XtraEditors.TextEdit()
        Me.cmbCampaignCode = New DevExpress.XtraEditors.TextEdit()
        Me.dtpStartDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtpEndDate = New DevExpress.XtraEditors.DateEdit()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.lblCampaignCode = New DevExpress.XtraEditors.LabelControl()
        Me.LblEndDate = New DevExpress.XtraEditors.LabelControl()
        Me.LblCommCalcBasis = New DevExpress.XtraEditors.LabelControl()
        Me.LblStartDate = New DevExpress.XtraEditors.LabelControl()
        Me.LblAgentCommCat = New DevExpress.XtraEditors.LabelControl()
        Me.LblCommAdjRate = New DevExpress.XtraEditors.LabelControl()
        Me.LblUpfrontAdjRate = New DevExpress.XtraEditors.LabelControl()
        Me.CmbAgentCom = New FendarenControls.FendarenLookUpEdit()
        Me.LblDescription = New DevExpress.XtraEditors.LabelControl()
        Me.dvpData = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.PcHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PcHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.cmbCommCalcBasis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCommAdjRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbUpfrontAdjRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCampaignCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpStartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbAgentCom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PcHeader
        '
        Me.PcHeader.Controls.Add(Me.PicHeader)
        Me.PcHeader.Controls.Add(Me.LblTitle)
        Me.PcHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PcHeader.Location = New System.Drawing.Point(0, 0)
        Me.PcHeader.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PcHeader.Name = "PcHeader"
        Me.PcHeader.Size = New System.Drawing.Size(626, 80)
        Me.PcHeader.TabIndex = 14
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = resources.GetObject("PicHeader.EditValue")
        Me.PicHeader.Location = New System.Drawing.Point(32, 6)
        Me.PicHeader.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PicHeader.Size = New System.Drawing.Size(66, 68)
        Me.PicHeader.TabIndex = 3
        '
        'LblTitle
        '
        Me.LblTitle.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.Appearance.Options.UseFont = True
        Me.LblTitle.Location = New System.Drawing.Point(121, 12)
        Me.LblTitle.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(178, 28)
        Me.LblTitle.TabIndex = 1
        Me.LblTitle.Text = "Agent Campaign SDF"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.cmbCommCalcBasis)
        Me.GroupControl1.Controls.Add(Me.cmbDescription)
        Me.GroupControl1.Controls.Add(Me.cmbCommAdjRate)
        Me.GroupControl1.Controls.Add(Me.cmbUpfrontAdjRate)
        Me.GroupControl1.Controls.Add(Me.cmbCampaignCode)
        Me.GroupControl1.Controls.Add(Me.dtpStartDate)
        Me.GroupControl1.Controls.Add(Me.dtpEndDate)
        Me.GroupControl1.Controls.Add(Me.btnSave)
        Me.GroupControl1.Controls.Add(Me.lblCampaignCode)
        Me.GroupControl1.Controls.Add(Me.LblEndDate)
        Me.GroupControl1.Controls.Add(Me.LblCommCalcBasis)
        Me.GroupControl1.Controls.Add(Me.LblStartDate)
        Me.GroupControl1.Controls.Add(Me.LblAgentCommCat)
        Me.GroupControl1.Controls.Add(Me.LblCommAdjRate)
        Me.GroupControl1.Controls.Add(Me.LblUpfrontAdjRate)
        Me.GroupControl1.Controls.Add(Me.CmbAgentCom)
        Me.GroupControl1.Controls.Add(Me.LblDescription)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 80)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(626, 379)
        Me.GroupControl1.TabIndex = 15
        Me.GroupControl1.Text = "Agent Campaign Detail"
        '
        'cmbCommCalcBasis
        '
        Me.cmbCommCalcBasis.Location = New System.Drawing.Point(261, 239)
        Me.cmbCommCalcBasis.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbCommCalcBasis.Name = "cmbCommCalcBasis"
        Me.cmbCommCalcBasis.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCommCalcBasis.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCommCalcBasis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbCommCalcBasis.Properties.DropDownRows = 8
        Me.cmbCommCalcBasis.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbCommCalcBasis.Properties.HotTrackItems = False
        Me.cmbCommCalcBasis.Properties.NullText = ""
        Me.cmbCommCalcBasis.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCommCalcBasis.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbCommCalcBasis.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCommCalcBasis.Size = New System.Drawing.Size(175, 22)
        Me.cmbCommCalcBasis.TabIndex = 8
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.cmbCommCalcBasis, ConditionValidationRule1)
        '
        'cmbDescription
        '
        Me.cmbDescription.Location = New System.Drawing.Point(261, 76)
        Me.cmbDescription.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbDescription.Name = "cmbDescription"
        Me.cmbDescription.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbDescription.Properties.Appearance.Options.UseBackColor = True
        Me.cmbDescription.Properties.MaxLength = 500
        Me.cmbDescription.Size = New System.Drawing.Size(183, 22)
        Me.cmbDescription.TabIndex = 2
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.cmbDescription, ConditionValidationRule2)
        '
        'cmbCommAdjRate
        '
        Me.cmbCommAdjRate.Location = New System.Drawing.Point(261, 213)
        Me.cmbCommAdjRate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbCommAdjRate.Name = "cmbCommAdjRate"
        Me.cmbCommAdjRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCommAdjRate.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCommAdjRate.Properties.Mask.EditMask = "p6"
        Me.cmbCommAdjRate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.cmbCommAdjRate.Size = New System.Drawing.Size(175, 22)
        Me.cmbCommAdjRate.TabIndex = 7
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.cmbCommAdjRate, ConditionValidationRule3)
        '
        'cmbUpfrontAdjRate
        '
        Me.cmbUpfrontAdjRate.Location = New System.Drawing.Point(261, 187)
        Me.cmbUpfrontAdjRate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbUpfrontAdjRate.Name = "cmbUpfrontAdjRate"
        Me.cmbUpfrontAdjRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbUpfrontAdjRate.Properties.Appearance.Options.UseBackColor = True
        Me.cmbUpfrontAdjRate.Properties.Mask.EditMask = "p6"
        Me.cmbUpfrontAdjRate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.cmbUpfrontAdjRate.Size = New System.Drawing.Size(175, 22)
        Me.cmbUpfrontAdjRate.TabIndex = 6
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.cmbUpfrontAdjRate, ConditionValidationRule4)
        '
        'cmbCampaignCode
        '
        Me.cmbCampaignCode.Location = New System.Drawing.Point(261, 47)
        Me.cmbCampaignCode.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbCampaignCode.Name = "cmbCampaignCode"
        Me.cmbCampaignCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCampaignCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCampaignCode.Properties.MaxLength = 15
        Me.cmbCampaignCode.Size = New System.Drawing.Size(128, 22)
        Me.cmbCampaignCode.TabIndex = 1
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.cmbCampaignCode, ConditionValidationRule5)
        '
        'dtpStartDate
        '
        Me.dtpStartDate.EditValue = Nothing
        Me.dtpStartDate.Location = New System.Drawing.Point(261, 105)
        Me.dtpStartDate.Name = "dtpStartDate"
        Me.dtpStartDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpStartDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpStartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpStartDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpStartDate.Size = New System.Drawing.Size(175, 22)
        Me.dtpStartDate.TabIndex = 3
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.dtpStartDate, ConditionValidationRule6)
        '
        'dtpEndDate
        '
        Me.dtpEndDate.EditValue = Nothing
        Me.dtpEndDate.Location = New System.Drawing.Point(261, 131)
        Me.dtpEndDate.Name = "dtpEndDate"
        Me.dtpEndDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpEndDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpEndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpEndDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpEndDate.Size = New System.Drawing.Size(175, 22)
        Me.dtpEndDate.TabIndex = 4
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.dtpEndDate, ConditionValidationRule7)
        '
        'btnSave
        '
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnSave.Location = New System.Drawing.Point(442, 284)
        Me.btnSave.LookAndFeel.SkinName = "Money Twins"
        Me.btnSave.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.btnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(110, 73)
        ToolTipTitleItem1.Text = "Save"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click To Save Issuer."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnSave.SuperTip = SuperToolTip1
        Me.btnSave.TabIndex = 52
        Me.btnSave.Text = "&Save"
        '
        'lblCampaignCode
        '
        Me.lblCampaignCode.Location = New System.Drawing.Point(85, 49)
        Me.lblCampaignCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblCampaignCode.Name = "lblCampaignCode"
        Me.lblCampaignCode.Size = New System.Drawing.Size(95, 16)
        Me.lblCampaignCode.TabIndex = 51
        Me.lblCampaignCode.Text = "Campaign Code:"
        '
        'LblEndDate
        '
        Me.LblEndDate.Location = New System.Drawing.Point(85, 134)
        Me.LblEndDate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblEndDate.Name = "LblEndDate"
        Me.LblEndDate.Size = New System.Drawing.Size(56, 16)
        Me.LblEndDate.TabIndex = 25
        Me.LblEndDate.Text = "End Date:"
        '
        'LblCommCalcBasis
        '
        Me.LblCommCalcBasis.Location = New System.Drawing.Point(85, 242)
        Me.LblCommCalcBasis.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblCommCalcBasis.Name = "LblCommCalcBasis"
        Me.LblCommCalcBasis.Size = New System.Drawing.Size(107, 16)
        Me.LblCommCalcBasis.TabIndex = 24
        Me.LblCommCalcBasis.Text = "Comm Calc. Basis:"
        '
        'LblStartDate
        '
        Me.LblStartDate.Location = New System.Drawing.Point(85, 107)
        Me.LblStartDate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblStartDate.Name = "LblStartDate"
        Me.LblStartDate.Size = New System.Drawing.Size(63, 16)
        Me.LblStartDate.TabIndex = 21
        Me.LblStartDate.Text = "Start Date:"
        '
        'LblAgentCommCat
        '
        Me.LblAgentCommCat.Location = New System.Drawing.Point(85, 163)
        Me.LblAgentCommCat.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblAgentCommCat.Name = "LblAgentCommCat"
        Me.LblAgentCommCat.Size = New System.Drawing.Size(166, 16)
        Me.LblAgentCommCat.TabIndex = 20
        Me.LblAgentCommCat.Text = "Agent Commission Category:"
        '
        'LblCommAdjRate
        '
        Me.LblCommAdjRate.Location = New System.Drawing.Point(85, 216)
        Me.LblCommAdjRate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblCommAdjRate.Name = "LblCommAdjRate"
        Me.LblCommAdjRate.Size = New System.Drawing.Size(99, 16)
        Me.LblCommAdjRate.TabIndex = 19
        Me.LblCommAdjRate.Text = "Comm Adj. Rate:"
        '
        'LblUpfrontAdjRate
        '
        Me.LblUpfrontAdjRate.Location = New System.Drawing.Point(85, 190)
        Me.LblUpfrontAdjRate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblUpfrontAdjRate.Name = "LblUpfrontAdjRate"
        Me.LblUpfrontAdjRate.Size = New System.Drawing.Size(104, 16)
        Me.LblUpfrontAdjRate.TabIndex = 17
        Me.LblUpfrontAdjRate.Text = "Upfront Adj. Rate:"
        '
        'CmbAgentCom
        '
        Me.CmbAgentCom.Location = New System.Drawing.Point(261, 160)
        Me.CmbAgentCom.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbAgentCom.Name = "CmbAgentCom"
        Me.CmbAgentCom.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbAgentCom.Properties.Appearance.Options.UseBackColor = True
        Me.CmbAgentCom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)})
        Me.CmbAgentCom.Properties.DropDownRows = 8
        Me.CmbAgentCom.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbAgentCom.Properties.HotTrackItems = False
        Me.CmbAgentCom.Properties.NullText = ""
        Me.CmbAgentCom.Properties.PopupWidth = 408
        Me.CmbAgentCom.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbAgentCom.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbAgentCom.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbAgentCom.Size = New System.Drawing.Size(175, 22)
        Me.CmbAgentCom.TabIndex = 5
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.CmbAgentCom, ConditionValidationRule8)
        '
        'LblDescription
        '
        Me.LblDescription.Location = New System.Drawing.Point(85, 79)
        Me.LblDescription.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblDescription.Name = "LblDescription"
        Me.LblDescription.Size = New System.Drawing.Size(68, 16)
        Me.LblDescription.TabIndex = 7
        Me.LblDescription.Text = "Description:"
        '
        'FormRAGCampaignSDF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(626, 459)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.PcHeader)
        Me.IconOptions.Image = CType(resources.GetObject("FormRAGCampaignSDF.IconOptions.Image"), System.Drawing.Image)
        Me.Name = "FormRAGCampaignSDF"
        Me.Text = "FormRAGCampaignSDF"
        CType(Me.PcHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PcHeader.ResumeLayout(False)
        Me.PcHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.cmbCommCalcBasis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCommAdjRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbUpfrontAdjRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCampaignCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpStartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbAgentCom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PcHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblCampaignCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblEndDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblCommCalcBasis As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblStartDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblAgentCommCat As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblCommAdjRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblUpfrontAdjRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbAgentCom As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblDescription As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dvpData As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents dtpEndDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtpStartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents cmbDescription As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbCommAdjRate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbUpfrontAdjRate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbCampaignCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbCommCalcBasis As FendarenControls.FendarenLookUpEdit
End Class
