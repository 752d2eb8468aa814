<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRAGUTFTrailerCommSDF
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
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule36 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule37 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule38 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule39 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule40 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule41 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule42 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule43 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRAGUTFTrailerCommSDF))
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.dvpData = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.cmbUTFCommCat = New FendarenControls.FendarenLookUpEdit()
        Me.TxtThTrailerRate = New DevExpress.XtraEditors.TextEdit()
        Me.CmbTrailerComType = New FendarenControls.FendarenLookUpEdit()
        Me.cmbBaseFlag = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.CmbAgentCom = New FendarenControls.FendarenLookUpEdit()
        Me.TxtTrailerRate = New DevExpress.XtraEditors.TextEdit()
        Me.txtThreshold = New DevExpress.XtraEditors.TextEdit()
        Me.txtEPFThreshold = New DevExpress.XtraEditors.TextEdit()
        Me.TxtEPFThTrailerRate = New DevExpress.XtraEditors.TextEdit()
        Me.cmbEPFBaseFlag = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.TxtEPFTrailerRate = New DevExpress.XtraEditors.TextEdit()
        Me.lblUTFCommCat = New DevExpress.XtraEditors.LabelControl()
        Me.lblThreshold = New DevExpress.XtraEditors.LabelControl()
        Me.lblThTrailerRate = New DevExpress.XtraEditors.LabelControl()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.dtpEffectiveDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblEffectiveDate = New DevExpress.XtraEditors.LabelControl()
        Me.LblTrailerCommType = New DevExpress.XtraEditors.LabelControl()
        Me.LblBaseFlag = New DevExpress.XtraEditors.LabelControl()
        Me.LblTrailerRate = New DevExpress.XtraEditors.LabelControl()
        Me.LblAgentCommCat = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.chkEPFSetting = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.lblEPFThreshold = New DevExpress.XtraEditors.LabelControl()
        Me.lblEPFThTrailerRate = New DevExpress.XtraEditors.LabelControl()
        Me.LblEPFBaseFlag = New DevExpress.XtraEditors.LabelControl()
        Me.LblEPFTrailerRate = New DevExpress.XtraEditors.LabelControl()
        Me.PcHeader = New DevExpress.XtraEditors.PanelControl()
        CType(Me.dvpData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbUTFCommCat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtThTrailerRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbTrailerComType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBaseFlag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbAgentCom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTrailerRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtThreshold.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEPFThreshold.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtEPFThTrailerRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbEPFBaseFlag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtEPFTrailerRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEffectiveDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEffectiveDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.chkEPFSetting.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PcHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PcHeader.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmbUTFCommCat
        '
        Me.cmbUTFCommCat.Location = New System.Drawing.Point(261, 105)
        Me.cmbUTFCommCat.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbUTFCommCat.Name = "cmbUTFCommCat"
        Me.cmbUTFCommCat.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbUTFCommCat.Properties.Appearance.Options.UseBackColor = True
        Me.cmbUTFCommCat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)})
        Me.cmbUTFCommCat.Properties.DropDownRows = 8
        Me.cmbUTFCommCat.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbUTFCommCat.Properties.HotTrackItems = False
        Me.cmbUTFCommCat.Properties.NullText = ""
        Me.cmbUTFCommCat.Properties.PopupWidth = 408
        Me.cmbUTFCommCat.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbUTFCommCat.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbUTFCommCat.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbUTFCommCat.Size = New System.Drawing.Size(175, 22)
        Me.cmbUTFCommCat.TabIndex = 4
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.cmbUTFCommCat, ConditionValidationRule1)
        '
        'TxtThTrailerRate
        '
        Me.TxtThTrailerRate.Location = New System.Drawing.Point(261, 288)
        Me.TxtThTrailerRate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtThTrailerRate.Name = "TxtThTrailerRate"
        Me.TxtThTrailerRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtThTrailerRate.Properties.Appearance.Options.UseBackColor = True
        Me.TxtThTrailerRate.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.TxtThTrailerRate.Properties.MaskSettings.Set("mask", "p6")
        Me.TxtThTrailerRate.Properties.UseMaskAsDisplayFormat = True
        Me.TxtThTrailerRate.Size = New System.Drawing.Size(175, 22)
        Me.TxtThTrailerRate.TabIndex = 9
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.TxtThTrailerRate, ConditionValidationRule2)
        '
        'CmbTrailerComType
        '
        Me.CmbTrailerComType.Location = New System.Drawing.Point(261, 132)
        Me.CmbTrailerComType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbTrailerComType.Name = "CmbTrailerComType"
        Me.CmbTrailerComType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbTrailerComType.Properties.Appearance.Options.UseBackColor = True
        Me.CmbTrailerComType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)})
        Me.CmbTrailerComType.Properties.DropDownRows = 8
        Me.CmbTrailerComType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbTrailerComType.Properties.HotTrackItems = False
        Me.CmbTrailerComType.Properties.NullText = ""
        Me.CmbTrailerComType.Properties.PopupWidth = 408
        Me.CmbTrailerComType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbTrailerComType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbTrailerComType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbTrailerComType.Size = New System.Drawing.Size(175, 22)
        Me.CmbTrailerComType.TabIndex = 5
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.CmbTrailerComType, ConditionValidationRule3)
        '
        'cmbBaseFlag
        '
        Me.cmbBaseFlag.Location = New System.Drawing.Point(261, 209)
        Me.cmbBaseFlag.Name = "cmbBaseFlag"
        Me.cmbBaseFlag.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbBaseFlag.Properties.Appearance.Options.UseBackColor = True
        Me.cmbBaseFlag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBaseFlag.Properties.Items.AddRange(New Object() {"0 - Base", "1 - Threshold"})
        Me.cmbBaseFlag.Size = New System.Drawing.Size(175, 22)
        Me.cmbBaseFlag.TabIndex = 6
        ConditionValidationRule36.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule36.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.cmbBaseFlag, ConditionValidationRule36)
        '
        'CmbAgentCom
        '
        Me.CmbAgentCom.Location = New System.Drawing.Point(261, 75)
        Me.CmbAgentCom.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbAgentCom.Name = "CmbAgentCom"
        Me.CmbAgentCom.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbAgentCom.Properties.Appearance.Options.UseBackColor = True
        Me.CmbAgentCom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)})
        Me.CmbAgentCom.Properties.DropDownRows = 8
        Me.CmbAgentCom.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbAgentCom.Properties.HotTrackItems = False
        Me.CmbAgentCom.Properties.NullText = ""
        Me.CmbAgentCom.Properties.PopupWidth = 408
        Me.CmbAgentCom.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbAgentCom.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbAgentCom.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbAgentCom.Size = New System.Drawing.Size(175, 22)
        Me.CmbAgentCom.TabIndex = 2
        ConditionValidationRule37.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule37.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.CmbAgentCom, ConditionValidationRule37)
        '
        'TxtTrailerRate
        '
        Me.TxtTrailerRate.Location = New System.Drawing.Point(261, 236)
        Me.TxtTrailerRate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTrailerRate.Name = "TxtTrailerRate"
        Me.TxtTrailerRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtTrailerRate.Properties.Appearance.Options.UseBackColor = True
        Me.TxtTrailerRate.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.TxtTrailerRate.Properties.MaskSettings.Set("mask", "p6")
        Me.TxtTrailerRate.Properties.UseMaskAsDisplayFormat = True
        Me.TxtTrailerRate.Size = New System.Drawing.Size(175, 22)
        Me.TxtTrailerRate.TabIndex = 7
        ConditionValidationRule38.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule38.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.TxtTrailerRate, ConditionValidationRule38)
        '
        'txtThreshold
        '
        Me.txtThreshold.Location = New System.Drawing.Point(261, 262)
        Me.txtThreshold.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtThreshold.Name = "txtThreshold"
        Me.txtThreshold.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtThreshold.Properties.Appearance.Options.UseBackColor = True
        Me.txtThreshold.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtThreshold.Properties.MaskSettings.Set("mask", "n2")
        Me.txtThreshold.Properties.UseMaskAsDisplayFormat = True
        Me.txtThreshold.Size = New System.Drawing.Size(175, 22)
        Me.txtThreshold.TabIndex = 8
        ConditionValidationRule39.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule39.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.txtThreshold, ConditionValidationRule39)
        '
        'txtEPFThreshold
        '
        Me.txtEPFThreshold.Location = New System.Drawing.Point(261, 421)
        Me.txtEPFThreshold.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtEPFThreshold.Name = "txtEPFThreshold"
        Me.txtEPFThreshold.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtEPFThreshold.Properties.Appearance.Options.UseBackColor = True
        Me.txtEPFThreshold.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtEPFThreshold.Properties.MaskSettings.Set("mask", "n2")
        Me.txtEPFThreshold.Properties.UseMaskAsDisplayFormat = True
        Me.txtEPFThreshold.Size = New System.Drawing.Size(175, 22)
        Me.txtEPFThreshold.TabIndex = 13
        ConditionValidationRule40.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule40.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.txtEPFThreshold, ConditionValidationRule40)
        '
        'TxtEPFThTrailerRate
        '
        Me.TxtEPFThTrailerRate.Location = New System.Drawing.Point(261, 447)
        Me.TxtEPFThTrailerRate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtEPFThTrailerRate.Name = "TxtEPFThTrailerRate"
        Me.TxtEPFThTrailerRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtEPFThTrailerRate.Properties.Appearance.Options.UseBackColor = True
        Me.TxtEPFThTrailerRate.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.TxtEPFThTrailerRate.Properties.MaskSettings.Set("mask", "p6")
        Me.TxtEPFThTrailerRate.Properties.UseMaskAsDisplayFormat = True
        Me.TxtEPFThTrailerRate.Size = New System.Drawing.Size(175, 22)
        Me.TxtEPFThTrailerRate.TabIndex = 14
        ConditionValidationRule41.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule41.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.TxtEPFThTrailerRate, ConditionValidationRule41)
        '
        'cmbEPFBaseFlag
        '
        Me.cmbEPFBaseFlag.Location = New System.Drawing.Point(261, 368)
        Me.cmbEPFBaseFlag.Name = "cmbEPFBaseFlag"
        Me.cmbEPFBaseFlag.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbEPFBaseFlag.Properties.Appearance.Options.UseBackColor = True
        Me.cmbEPFBaseFlag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbEPFBaseFlag.Properties.Items.AddRange(New Object() {"0 - Base", "1 - Threshold"})
        Me.cmbEPFBaseFlag.Size = New System.Drawing.Size(175, 22)
        Me.cmbEPFBaseFlag.TabIndex = 11
        ConditionValidationRule42.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule42.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.cmbEPFBaseFlag, ConditionValidationRule42)
        '
        'TxtEPFTrailerRate
        '
        Me.TxtEPFTrailerRate.Location = New System.Drawing.Point(261, 395)
        Me.TxtEPFTrailerRate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtEPFTrailerRate.Name = "TxtEPFTrailerRate"
        Me.TxtEPFTrailerRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtEPFTrailerRate.Properties.Appearance.Options.UseBackColor = True
        Me.TxtEPFTrailerRate.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.TxtEPFTrailerRate.Properties.MaskSettings.Set("mask", "p6")
        Me.TxtEPFTrailerRate.Properties.UseMaskAsDisplayFormat = True
        Me.TxtEPFTrailerRate.Size = New System.Drawing.Size(175, 22)
        Me.TxtEPFTrailerRate.TabIndex = 12
        ConditionValidationRule43.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule43.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.TxtEPFTrailerRate, ConditionValidationRule43)
        '
        'lblUTFCommCat
        '
        Me.lblUTFCommCat.Location = New System.Drawing.Point(85, 109)
        Me.lblUTFCommCat.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblUTFCommCat.Name = "lblUTFCommCat"
        Me.lblUTFCommCat.Size = New System.Drawing.Size(156, 16)
        Me.lblUTFCommCat.TabIndex = 58
        Me.lblUTFCommCat.Text = "UTF Commission Category:"
        '
        'lblThreshold
        '
        Me.lblThreshold.Location = New System.Drawing.Point(85, 265)
        Me.lblThreshold.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblThreshold.Name = "lblThreshold"
        Me.lblThreshold.Size = New System.Drawing.Size(62, 16)
        Me.lblThreshold.TabIndex = 56
        Me.lblThreshold.Text = "Threshold:"
        '
        'lblThTrailerRate
        '
        Me.lblThTrailerRate.Location = New System.Drawing.Point(85, 291)
        Me.lblThTrailerRate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblThTrailerRate.Name = "lblThTrailerRate"
        Me.lblThTrailerRate.Size = New System.Drawing.Size(134, 16)
        Me.lblThTrailerRate.TabIndex = 54
        Me.lblThTrailerRate.Text = "Threshold Trailer Rate:"
        '
        'btnSave
        '
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSave.Location = New System.Drawing.Point(496, 409)
        Me.btnSave.LookAndFeel.SkinName = "Money Twins"
        Me.btnSave.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.btnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(110, 73)
        ToolTipTitleItem4.Text = "Save"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Click To Save Trailer Commission"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.btnSave.SuperTip = SuperToolTip4
        Me.btnSave.TabIndex = 15
        Me.btnSave.Text = "&Save"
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
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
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
        Me.LblTitle.Size = New System.Drawing.Size(235, 28)
        Me.LblTitle.TabIndex = 1
        Me.LblTitle.Text = "UTF Trailer Commission CALSAVO"
        '
        'dtpEffectiveDate
        '
        Me.dtpEffectiveDate.EditValue = Nothing
        Me.dtpEffectiveDate.Location = New System.Drawing.Point(261, 47)
        Me.dtpEffectiveDate.Name = "dtpEffectiveDate"
        Me.dtpEffectiveDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpEffectiveDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpEffectiveDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpEffectiveDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpEffectiveDate.Size = New System.Drawing.Size(175, 22)
        Me.dtpEffectiveDate.TabIndex = 1
        '
        'lblEffectiveDate
        '
        Me.lblEffectiveDate.Location = New System.Drawing.Point(85, 49)
        Me.lblEffectiveDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblEffectiveDate.Name = "lblEffectiveDate"
        Me.lblEffectiveDate.Size = New System.Drawing.Size(83, 16)
        Me.lblEffectiveDate.TabIndex = 51
        Me.lblEffectiveDate.Text = "Effective Date:"
        '
        'LblTrailerCommType
        '
        Me.LblTrailerCommType.Location = New System.Drawing.Point(85, 137)
        Me.LblTrailerCommType.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblTrailerCommType.Name = "LblTrailerCommType"
        Me.LblTrailerCommType.Size = New System.Drawing.Size(148, 16)
        Me.LblTrailerCommType.TabIndex = 25
        Me.LblTrailerCommType.Text = "Trailer Commission Type:"
        '
        'LblBaseFlag
        '
        Me.LblBaseFlag.Location = New System.Drawing.Point(85, 212)
        Me.LblBaseFlag.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblBaseFlag.Name = "LblBaseFlag"
        Me.LblBaseFlag.Size = New System.Drawing.Size(60, 16)
        Me.LblBaseFlag.TabIndex = 20
        Me.LblBaseFlag.Text = "Base Flag:"
        '
        'LblTrailerRate
        '
        Me.LblTrailerRate.Location = New System.Drawing.Point(85, 239)
        Me.LblTrailerRate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblTrailerRate.Name = "LblTrailerRate"
        Me.LblTrailerRate.Size = New System.Drawing.Size(73, 16)
        Me.LblTrailerRate.TabIndex = 17
        Me.LblTrailerRate.Text = "Trailer Rate:"
        '
        'LblAgentCommCat
        '
        Me.LblAgentCommCat.Location = New System.Drawing.Point(85, 79)
        Me.LblAgentCommCat.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblAgentCommCat.Name = "LblAgentCommCat"
        Me.LblAgentCommCat.Size = New System.Drawing.Size(166, 16)
        Me.LblAgentCommCat.TabIndex = 7
        Me.LblAgentCommCat.Text = "Agent Commission Category:"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.chkEPFSetting)
        Me.GroupControl1.Controls.Add(Me.LabelControl6)
        Me.GroupControl1.Controls.Add(Me.LabelControl5)
        Me.GroupControl1.Controls.Add(Me.txtEPFThreshold)
        Me.GroupControl1.Controls.Add(Me.lblEPFThreshold)
        Me.GroupControl1.Controls.Add(Me.lblEPFThTrailerRate)
        Me.GroupControl1.Controls.Add(Me.TxtEPFThTrailerRate)
        Me.GroupControl1.Controls.Add(Me.cmbEPFBaseFlag)
        Me.GroupControl1.Controls.Add(Me.LblEPFBaseFlag)
        Me.GroupControl1.Controls.Add(Me.LblEPFTrailerRate)
        Me.GroupControl1.Controls.Add(Me.TxtEPFTrailerRate)
        Me.GroupControl1.Controls.Add(Me.txtThreshold)
        Me.GroupControl1.Controls.Add(Me.lblUTFCommCat)
        Me.GroupControl1.Controls.Add(Me.cmbUTFCommCat)
        Me.GroupControl1.Controls.Add(Me.lblThreshold)
        Me.GroupControl1.Controls.Add(Me.lblThTrailerRate)
        Me.GroupControl1.Controls.Add(Me.TxtThTrailerRate)
        Me.GroupControl1.Controls.Add(Me.btnSave)
        Me.GroupControl1.Controls.Add(Me.dtpEffectiveDate)
        Me.GroupControl1.Controls.Add(Me.lblEffectiveDate)
        Me.GroupControl1.Controls.Add(Me.CmbTrailerComType)
        Me.GroupControl1.Controls.Add(Me.LblTrailerCommType)
        Me.GroupControl1.Controls.Add(Me.cmbBaseFlag)
        Me.GroupControl1.Controls.Add(Me.LblBaseFlag)
        Me.GroupControl1.Controls.Add(Me.LblTrailerRate)
        Me.GroupControl1.Controls.Add(Me.CmbAgentCom)
        Me.GroupControl1.Controls.Add(Me.LblAgentCommCat)
        Me.GroupControl1.Controls.Add(Me.TxtTrailerRate)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 80)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(666, 522)
        Me.GroupControl1.TabIndex = 17
        Me.GroupControl1.Text = "UTF Trailer Commission Details"
        '
        'chkEPFSetting
        '
        Me.chkEPFSetting.Location = New System.Drawing.Point(262, 341)
        Me.chkEPFSetting.Name = "chkEPFSetting"
        Me.chkEPFSetting.Properties.Caption = "Same as Non-EPF Setting"
        Me.chkEPFSetting.Size = New System.Drawing.Size(200, 21)
        Me.chkEPFSetting.TabIndex = 10
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(85, 342)
        Me.LabelControl6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(72, 16)
        Me.LabelControl6.TabIndex = 68
        Me.LabelControl6.Text = "EPF Setting"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(85, 183)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(102, 16)
        Me.LabelControl5.TabIndex = 67
        Me.LabelControl5.Text = "Non-EPF Setting"
        '
        'lblEPFThreshold
        '
        Me.lblEPFThreshold.Location = New System.Drawing.Point(85, 424)
        Me.lblEPFThreshold.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblEPFThreshold.Name = "lblEPFThreshold"
        Me.lblEPFThreshold.Size = New System.Drawing.Size(87, 16)
        Me.lblEPFThreshold.TabIndex = 66
        Me.lblEPFThreshold.Text = "EPF Threshold:"
        '
        'lblEPFThTrailerRate
        '
        Me.lblEPFThTrailerRate.Location = New System.Drawing.Point(85, 450)
        Me.lblEPFThTrailerRate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblEPFThTrailerRate.Name = "lblEPFThTrailerRate"
        Me.lblEPFThTrailerRate.Size = New System.Drawing.Size(159, 16)
        Me.lblEPFThTrailerRate.TabIndex = 65
        Me.lblEPFThTrailerRate.Text = "EPF Threshold Trailer Rate:"
        '
        'LblEPFBaseFlag
        '
        Me.LblEPFBaseFlag.Location = New System.Drawing.Point(85, 371)
        Me.LblEPFBaseFlag.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblEPFBaseFlag.Name = "LblEPFBaseFlag"
        Me.LblEPFBaseFlag.Size = New System.Drawing.Size(85, 16)
        Me.LblEPFBaseFlag.TabIndex = 64
        Me.LblEPFBaseFlag.Text = "EPF Base Flag:"
        '
        'LblEPFTrailerRate
        '
        Me.LblEPFTrailerRate.Location = New System.Drawing.Point(85, 398)
        Me.LblEPFTrailerRate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblEPFTrailerRate.Name = "LblEPFTrailerRate"
        Me.LblEPFTrailerRate.Size = New System.Drawing.Size(98, 16)
        Me.LblEPFTrailerRate.TabIndex = 63
        Me.LblEPFTrailerRate.Text = "EPF Trailer Rate:"
        '
        'PcHeader
        '
        Me.PcHeader.Controls.Add(Me.PicHeader)
        Me.PcHeader.Controls.Add(Me.LblTitle)
        Me.PcHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PcHeader.Location = New System.Drawing.Point(0, 0)
        Me.PcHeader.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PcHeader.Name = "PcHeader"
        Me.PcHeader.Size = New System.Drawing.Size(666, 80)
        Me.PcHeader.TabIndex = 16
        '
        'FormRAGUTFTrailerCommSDF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(666, 602)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.PcHeader)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "FormRAGUTFTrailerCommSDF"
        Me.Text = "FormRAGUTFTrailerCommSDF"
        CType(Me.dvpData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbUTFCommCat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtThTrailerRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbTrailerComType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBaseFlag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbAgentCom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTrailerRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtThreshold.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEPFThreshold.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtEPFThTrailerRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbEPFBaseFlag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtEPFTrailerRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEffectiveDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEffectiveDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.chkEPFSetting.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PcHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PcHeader.ResumeLayout(False)
        Me.PcHeader.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dvpData As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents cmbUTFCommCat As FendarenControls.FendarenLookUpEdit
    Friend WithEvents TxtThTrailerRate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CmbTrailerComType As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbBaseFlag As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents CmbAgentCom As FendarenControls.FendarenLookUpEdit
    Friend WithEvents TxtTrailerRate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblUTFCommCat As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblThreshold As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblThTrailerRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpEffectiveDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblEffectiveDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblTrailerCommType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblBaseFlag As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblTrailerRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblAgentCommCat As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PcHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtThreshold As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtEPFThreshold As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblEPFThreshold As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblEPFThTrailerRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtEPFThTrailerRate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbEPFBaseFlag As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LblEPFBaseFlag As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblEPFTrailerRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtEPFTrailerRate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkEPFSetting As DevExpress.XtraEditors.CheckEdit
End Class
