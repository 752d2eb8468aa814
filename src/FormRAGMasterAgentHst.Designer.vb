<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormRAGMasterAgentHst
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule8 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRAGMasterAgentHst))
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ConditionValidationRule9 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule10 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.CmbLstLinkAgentCode = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.CmbSubAgentCode = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbFundCommCat = New FendarenControls.FendarenLookUpEdit()
        Me.cmbCommAssetClass = New FendarenControls.FendarenLookUpEdit()
        Me.cmbLstLinkAgentRank = New FendarenControls.FendarenLookUpEdit()
        Me.cmbSubAgentRank = New FendarenControls.FendarenLookUpEdit()
        Me.cmbAgentRank = New FendarenControls.FendarenLookUpEdit()
        Me.CalcOvrRate = New DevExpress.XtraEditors.CalcEdit()
        Me.lblOvrCalcBasis = New DevExpress.XtraEditors.LabelControl()
        Me.cmbOvrCalcBasis = New FendarenControls.FendarenLookUpEdit()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.CmbAgentCode = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbCloseDate = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.PcHeader = New DevExpress.XtraEditors.PanelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.dvpData = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.CalcAgySharingRate = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.CmbLstLinkAgentCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbSubAgentCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.cmbFundCommCat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCommAssetClass.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbLstLinkAgentRank.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSubAgentRank.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbAgentRank.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcOvrRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbOvrCalcBasis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbAgentCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCloseDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PcHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PcHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcAgySharingRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(87, 282)
        Me.LabelControl8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(137, 16)
        Me.LabelControl8.TabIndex = 65
        Me.LabelControl8.Text = "Last Linked Agent Rank:"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(87, 253)
        Me.LabelControl7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(101, 16)
        Me.LabelControl7.TabIndex = 63
        Me.LabelControl7.Text = "Base Agent Rank:"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(87, 224)
        Me.LabelControl6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(116, 16)
        Me.LabelControl6.TabIndex = 61
        Me.LabelControl6.Text = "Entitled Agent Rank:"
        '
        'CmbLstLinkAgentCode
        '
        Me.CmbLstLinkAgentCode.Location = New System.Drawing.Point(263, 192)
        Me.CmbLstLinkAgentCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbLstLinkAgentCode.Name = "CmbLstLinkAgentCode"
        Me.CmbLstLinkAgentCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbLstLinkAgentCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbLstLinkAgentCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "", -1, True, False, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.CmbLstLinkAgentCode.Properties.DropDownRows = 8
        Me.CmbLstLinkAgentCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbLstLinkAgentCode.Properties.HotTrackItems = False
        Me.CmbLstLinkAgentCode.Properties.NullText = ""
        Me.CmbLstLinkAgentCode.Properties.PopupWidth = 408
        Me.CmbLstLinkAgentCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbLstLinkAgentCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbLstLinkAgentCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbLstLinkAgentCode.Size = New System.Drawing.Size(150, 22)
        Me.CmbLstLinkAgentCode.TabIndex = 6
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.CmbLstLinkAgentCode, ConditionValidationRule1)
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(87, 195)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(138, 16)
        Me.LabelControl5.TabIndex = 59
        Me.LabelControl5.Text = "Last Linked Agent Code:"
        '
        'CmbSubAgentCode
        '
        Me.CmbSubAgentCode.Location = New System.Drawing.Point(263, 163)
        Me.CmbSubAgentCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbSubAgentCode.Name = "CmbSubAgentCode"
        Me.CmbSubAgentCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbSubAgentCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbSubAgentCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "", -1, True, False, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.CmbSubAgentCode.Properties.DropDownRows = 8
        Me.CmbSubAgentCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbSubAgentCode.Properties.HotTrackItems = False
        Me.CmbSubAgentCode.Properties.NullText = ""
        Me.CmbSubAgentCode.Properties.PopupWidth = 408
        Me.CmbSubAgentCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbSubAgentCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbSubAgentCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbSubAgentCode.Size = New System.Drawing.Size(150, 22)
        Me.CmbSubAgentCode.TabIndex = 5
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.CmbSubAgentCode, ConditionValidationRule2)
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(87, 166)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(102, 16)
        Me.LabelControl2.TabIndex = 57
        Me.LabelControl2.Text = "Base Agent Code:"
        '
        'LblTitle
        '
        Me.LblTitle.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.Appearance.Options.UseFont = True
        Me.LblTitle.Location = New System.Drawing.Point(121, 12)
        Me.LblTitle.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(125, 28)
        Me.LblTitle.TabIndex = 1
        Me.LblTitle.Text = "Agent Pair SDF"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.LabelControl10)
        Me.GroupControl1.Controls.Add(Me.CalcAgySharingRate)
        Me.GroupControl1.Controls.Add(Me.LabelControl11)
        Me.GroupControl1.Controls.Add(Me.LabelControl9)
        Me.GroupControl1.Controls.Add(Me.cmbFundCommCat)
        Me.GroupControl1.Controls.Add(Me.cmbCommAssetClass)
        Me.GroupControl1.Controls.Add(Me.cmbLstLinkAgentRank)
        Me.GroupControl1.Controls.Add(Me.cmbSubAgentRank)
        Me.GroupControl1.Controls.Add(Me.cmbAgentRank)
        Me.GroupControl1.Controls.Add(Me.CalcOvrRate)
        Me.GroupControl1.Controls.Add(Me.lblOvrCalcBasis)
        Me.GroupControl1.Controls.Add(Me.cmbOvrCalcBasis)
        Me.GroupControl1.Controls.Add(Me.btnSave)
        Me.GroupControl1.Controls.Add(Me.LabelControl8)
        Me.GroupControl1.Controls.Add(Me.LabelControl7)
        Me.GroupControl1.Controls.Add(Me.LabelControl6)
        Me.GroupControl1.Controls.Add(Me.CmbLstLinkAgentCode)
        Me.GroupControl1.Controls.Add(Me.LabelControl5)
        Me.GroupControl1.Controls.Add(Me.CmbSubAgentCode)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.CmbAgentCode)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Controls.Add(Me.cmbCloseDate)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Controls.Add(Me.LabelControl4)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 80)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(632, 469)
        Me.GroupControl1.TabIndex = 15
        Me.GroupControl1.Text = "Agent Pair Details"
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(87, 107)
        Me.LabelControl11.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(115, 16)
        Me.LabelControl11.TabIndex = 77
        Me.LabelControl11.Text = "Comm. Asset Class:"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(87, 137)
        Me.LabelControl9.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(123, 16)
        Me.LabelControl9.TabIndex = 75
        Me.LabelControl9.Text = "Account Comm. CAT:"
        '
        'cmbFundCommCat
        '
        Me.cmbFundCommCat.Location = New System.Drawing.Point(263, 134)
        Me.cmbFundCommCat.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbFundCommCat.Name = "cmbFundCommCat"
        Me.cmbFundCommCat.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCommCat.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFundCommCat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "", -1, True, False, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbFundCommCat.Properties.DropDownRows = 8
        Me.cmbFundCommCat.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCommCat.Properties.HotTrackItems = False
        Me.cmbFundCommCat.Properties.NullText = ""
        Me.cmbFundCommCat.Properties.PopupWidth = 408
        Me.cmbFundCommCat.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCommCat.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCommCat.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCommCat.Size = New System.Drawing.Size(150, 22)
        Me.cmbFundCommCat.TabIndex = 4
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.cmbFundCommCat, ConditionValidationRule3)
        '
        'cmbCommAssetClass
        '
        Me.cmbCommAssetClass.Location = New System.Drawing.Point(263, 104)
        Me.cmbCommAssetClass.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbCommAssetClass.Name = "cmbCommAssetClass"
        Me.cmbCommAssetClass.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCommAssetClass.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCommAssetClass.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "", -1, True, False, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbCommAssetClass.Properties.DropDownRows = 8
        Me.cmbCommAssetClass.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbCommAssetClass.Properties.HotTrackItems = False
        Me.cmbCommAssetClass.Properties.NullText = ""
        Me.cmbCommAssetClass.Properties.PopupWidth = 408
        Me.cmbCommAssetClass.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCommAssetClass.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbCommAssetClass.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCommAssetClass.Size = New System.Drawing.Size(150, 22)
        Me.cmbCommAssetClass.TabIndex = 3
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.cmbCommAssetClass, ConditionValidationRule4)
        '
        'cmbLstLinkAgentRank
        '
        Me.cmbLstLinkAgentRank.Location = New System.Drawing.Point(263, 279)
        Me.cmbLstLinkAgentRank.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbLstLinkAgentRank.Name = "cmbLstLinkAgentRank"
        Me.cmbLstLinkAgentRank.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbLstLinkAgentRank.Properties.Appearance.Options.UseBackColor = True
        Me.cmbLstLinkAgentRank.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbLstLinkAgentRank.Properties.DropDownRows = 8
        Me.cmbLstLinkAgentRank.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbLstLinkAgentRank.Properties.HotTrackItems = False
        Me.cmbLstLinkAgentRank.Properties.NullText = ""
        Me.cmbLstLinkAgentRank.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbLstLinkAgentRank.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbLstLinkAgentRank.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbLstLinkAgentRank.Size = New System.Drawing.Size(152, 22)
        Me.cmbLstLinkAgentRank.TabIndex = 9
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.cmbLstLinkAgentRank, ConditionValidationRule5)
        '
        'cmbSubAgentRank
        '
        Me.cmbSubAgentRank.Location = New System.Drawing.Point(263, 250)
        Me.cmbSubAgentRank.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbSubAgentRank.Name = "cmbSubAgentRank"
        Me.cmbSubAgentRank.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbSubAgentRank.Properties.Appearance.Options.UseBackColor = True
        Me.cmbSubAgentRank.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbSubAgentRank.Properties.DropDownRows = 8
        Me.cmbSubAgentRank.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbSubAgentRank.Properties.HotTrackItems = False
        Me.cmbSubAgentRank.Properties.NullText = ""
        Me.cmbSubAgentRank.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbSubAgentRank.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbSubAgentRank.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbSubAgentRank.Size = New System.Drawing.Size(152, 22)
        Me.cmbSubAgentRank.TabIndex = 8
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.cmbSubAgentRank, ConditionValidationRule6)
        '
        'cmbAgentRank
        '
        Me.cmbAgentRank.Location = New System.Drawing.Point(263, 222)
        Me.cmbAgentRank.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbAgentRank.Name = "cmbAgentRank"
        Me.cmbAgentRank.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbAgentRank.Properties.Appearance.Options.UseBackColor = True
        Me.cmbAgentRank.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbAgentRank.Properties.DropDownRows = 8
        Me.cmbAgentRank.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbAgentRank.Properties.HotTrackItems = False
        Me.cmbAgentRank.Properties.NullText = ""
        Me.cmbAgentRank.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbAgentRank.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbAgentRank.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbAgentRank.Size = New System.Drawing.Size(152, 22)
        Me.cmbAgentRank.TabIndex = 7
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.cmbAgentRank, ConditionValidationRule7)
        '
        'CalcOvrRate
        '
        Me.CalcOvrRate.Location = New System.Drawing.Point(263, 333)
        Me.CalcOvrRate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcOvrRate.Name = "CalcOvrRate"
        Me.CalcOvrRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcOvrRate.Properties.Appearance.Options.UseBackColor = True
        Me.CalcOvrRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CalcOvrRate.Properties.Mask.EditMask = "p4"
        Me.CalcOvrRate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcOvrRate.Size = New System.Drawing.Size(152, 22)
        ToolTipTitleItem1.Text = "Amount"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Please key in Amount."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.CalcOvrRate.SuperTip = SuperToolTip1
        Me.CalcOvrRate.TabIndex = 11
        '
        'lblOvrCalcBasis
        '
        Me.lblOvrCalcBasis.Location = New System.Drawing.Point(87, 363)
        Me.lblOvrCalcBasis.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblOvrCalcBasis.Name = "lblOvrCalcBasis"
        Me.lblOvrCalcBasis.Size = New System.Drawing.Size(94, 16)
        Me.lblOvrCalcBasis.TabIndex = 67
        Me.lblOvrCalcBasis.Text = "Ovr. Calc. Basis:"
        '
        'cmbOvrCalcBasis
        '
        Me.cmbOvrCalcBasis.Location = New System.Drawing.Point(263, 360)
        Me.cmbOvrCalcBasis.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbOvrCalcBasis.Name = "cmbOvrCalcBasis"
        Me.cmbOvrCalcBasis.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbOvrCalcBasis.Properties.Appearance.Options.UseBackColor = True
        Me.cmbOvrCalcBasis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbOvrCalcBasis.Properties.DropDownRows = 8
        Me.cmbOvrCalcBasis.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbOvrCalcBasis.Properties.HotTrackItems = False
        Me.cmbOvrCalcBasis.Properties.NullText = ""
        Me.cmbOvrCalcBasis.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbOvrCalcBasis.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbOvrCalcBasis.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbOvrCalcBasis.Size = New System.Drawing.Size(152, 22)
        Me.cmbOvrCalcBasis.TabIndex = 12
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.cmbOvrCalcBasis, ConditionValidationRule8)
        '
        'btnSave
        '
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSave.Location = New System.Drawing.Point(449, 383)
        Me.btnSave.LookAndFeel.SkinName = "Money Twins"
        Me.btnSave.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.btnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(110, 73)
        ToolTipTitleItem2.Text = "Save"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Click To Save Issuer."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.btnSave.SuperTip = SuperToolTip2
        Me.btnSave.TabIndex = 13
        Me.btnSave.Text = "&Save"
        '
        'CmbAgentCode
        '
        Me.CmbAgentCode.Location = New System.Drawing.Point(263, 74)
        Me.CmbAgentCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbAgentCode.Name = "CmbAgentCode"
        Me.CmbAgentCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbAgentCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbAgentCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "", -1, True, False, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.CmbAgentCode.Properties.DropDownRows = 8
        Me.CmbAgentCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbAgentCode.Properties.HotTrackItems = False
        Me.CmbAgentCode.Properties.NullText = ""
        Me.CmbAgentCode.Properties.PopupWidth = 408
        Me.CmbAgentCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbAgentCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbAgentCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbAgentCode.Size = New System.Drawing.Size(150, 22)
        Me.CmbAgentCode.TabIndex = 2
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.CmbAgentCode, ConditionValidationRule9)
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(87, 77)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(117, 16)
        Me.LabelControl1.TabIndex = 55
        Me.LabelControl1.Text = "Entitled Agent Code:"
        '
        'cmbCloseDate
        '
        Me.cmbCloseDate.Location = New System.Drawing.Point(263, 44)
        Me.cmbCloseDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbCloseDate.Name = "cmbCloseDate"
        CType(Me.cmbCloseDate.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.cmbCloseDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCloseDate.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCloseDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbCloseDate.Properties.DropDownRows = 8
        Me.cmbCloseDate.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbCloseDate.Properties.HotTrackItems = False
        Me.cmbCloseDate.Properties.NullText = ""
        Me.cmbCloseDate.Properties.PopupWidth = 408
        Me.cmbCloseDate.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCloseDate.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbCloseDate.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCloseDate.Size = New System.Drawing.Size(150, 22)
        Me.cmbCloseDate.TabIndex = 1
        ConditionValidationRule10.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule10.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.cmbCloseDate, ConditionValidationRule10)
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(87, 47)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(66, 16)
        Me.LabelControl3.TabIndex = 53
        Me.LabelControl3.Text = "Close Date:"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(87, 336)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(84, 16)
        Me.LabelControl4.TabIndex = 17
        Me.LabelControl4.Text = "Override Rate:"
        '
        'PcHeader
        '
        Me.PcHeader.Controls.Add(Me.PicHeader)
        Me.PcHeader.Controls.Add(Me.LblTitle)
        Me.PcHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PcHeader.Location = New System.Drawing.Point(0, 0)
        Me.PcHeader.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PcHeader.Name = "PcHeader"
        Me.PcHeader.Size = New System.Drawing.Size(632, 80)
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
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PicHeader.Size = New System.Drawing.Size(66, 68)
        Me.PicHeader.TabIndex = 4
        '
        'CalcAgySharingRate
        '
        Me.CalcAgySharingRate.Location = New System.Drawing.Point(263, 307)
        Me.CalcAgySharingRate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcAgySharingRate.Name = "CalcAgySharingRate"
        Me.CalcAgySharingRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcAgySharingRate.Properties.Appearance.Options.UseBackColor = True
        Me.CalcAgySharingRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CalcAgySharingRate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcAgySharingRate.Properties.MaskSettings.Set("mask", "p4")
        Me.CalcAgySharingRate.Size = New System.Drawing.Size(152, 22)
        ToolTipTitleItem3.Text = "Amount"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Please key in Amount."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.CalcAgySharingRate.SuperTip = SuperToolTip3
        Me.CalcAgySharingRate.TabIndex = 10
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(86, 310)
        Me.LabelControl10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(124, 16)
        Me.LabelControl10.TabIndex = 79
        Me.LabelControl10.Text = "Agency Sharing Rate:"
        '
        'FormRAGMasterAgentHst
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(632, 549)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.PcHeader)
        Me.IconOptions.Image = My.Resources.Resources.Fendaren_Company_Diamond
        Me.Name = "FormRAGMasterAgentHst"
        Me.Text = "FormRAGMasterAgentHst"
        CType(Me.CmbLstLinkAgentCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbSubAgentCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.cmbFundCommCat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCommAssetClass.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbLstLinkAgentRank.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSubAgentRank.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbAgentRank.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcOvrRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbOvrCalcBasis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbAgentCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCloseDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PcHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PcHeader.ResumeLayout(False)
        Me.PcHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcAgySharingRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbLstLinkAgentCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbSubAgentCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CmbAgentCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbCloseDate As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PcHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dvpData As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents lblOvrCalcBasis As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbOvrCalcBasis As FendarenControls.FendarenLookUpEdit
    Friend WithEvents CalcOvrRate As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents cmbLstLinkAgentRank As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbSubAgentRank As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbAgentRank As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbFundCommCat As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbCommAssetClass As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CalcAgySharingRate As DevExpress.XtraEditors.CalcEdit
End Class
