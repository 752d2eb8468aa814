<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRAGAgentMasterSpecialSdf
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRAGAgentMasterSpecialSdf))
        Dim ConditionValidationRule8 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule9 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PcHeader = New DevExpress.XtraEditors.PanelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.lblCommAssetClass = New DevExpress.XtraEditors.LabelControl()
        Me.btnClear = New DevExpress.XtraEditors.SimpleButton()
        Me.lblCalcBasis = New DevExpress.XtraEditors.LabelControl()
        Me.lblOvrRate = New DevExpress.XtraEditors.LabelControl()
        Me.grpEntry = New DevExpress.XtraEditors.GroupControl()
        Me.lblEntitledAgent = New DevExpress.XtraEditors.LabelControl()
        Me.lblAgencyRate = New DevExpress.XtraEditors.LabelControl()
        Me.lblFundCommCat = New DevExpress.XtraEditors.LabelControl()
        Me.lblBaseAgent = New DevExpress.XtraEditors.LabelControl()
        Me.calcAgencyRate = New DevExpress.XtraEditors.CalcEdit()
        Me.cmbEntitledAgent = New FendarenControls.FendarenLookUpEdit()
        Me.cmbFundCommCat = New FendarenControls.FendarenLookUpEdit()
        Me.cmbCommAssetClass = New FendarenControls.FendarenLookUpEdit()
        Me.cmbBaseAgent = New FendarenControls.FendarenLookUpEdit()
        Me.CalcOvrRate = New DevExpress.XtraEditors.CalcEdit()
        Me.cmbCalcBasis = New FendarenControls.FendarenLookUpEdit()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.dvpMstAgentSpecial = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.gccOvrCalcBasis = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccOvrRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccProductType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBaseAgent = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvAgentMstSpecial = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccFundCommCAT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccEntitledAgent = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAgencySharingRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcAgentMstSpecial = New DevExpress.XtraGrid.GridControl()
        Me.grpComChartDetails = New DevExpress.XtraEditors.GroupControl()
        CType(Me.PcHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PcHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpEntry, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpEntry.SuspendLayout()
        CType(Me.calcAgencyRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbEntitledAgent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCommCat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCommAssetClass.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBaseAgent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcOvrRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCalcBasis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpMstAgentSpecial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvAgentMstSpecial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcAgentMstSpecial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpComChartDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpComChartDetails.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblTitle
        '
        Me.LblTitle.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.Appearance.Options.UseFont = True
        Me.LblTitle.Location = New System.Drawing.Point(121, 12)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(210, 28)
        Me.LblTitle.TabIndex = 1
        Me.LblTitle.Text = "Agent Master Special SDF"
        '
        'PcHeader
        '
        Me.PcHeader.Controls.Add(Me.PicHeader)
        Me.PcHeader.Controls.Add(Me.LblTitle)
        Me.PcHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PcHeader.Location = New System.Drawing.Point(0, 0)
        Me.PcHeader.Name = "PcHeader"
        Me.PcHeader.Size = New System.Drawing.Size(860, 73)
        Me.PcHeader.TabIndex = 118
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = CType(resources.GetObject("PicHeader.EditValue"), Object)
        Me.PicHeader.Location = New System.Drawing.Point(32, 6)
        Me.PicHeader.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PicHeader.Size = New System.Drawing.Size(66, 68)
        Me.PicHeader.TabIndex = 5
        '
        'lblCommAssetClass
        '
        Me.lblCommAssetClass.Location = New System.Drawing.Point(52, 73)
        Me.lblCommAssetClass.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblCommAssetClass.Name = "lblCommAssetClass"
        Me.lblCommAssetClass.Size = New System.Drawing.Size(111, 16)
        Me.lblCommAssetClass.TabIndex = 35
        Me.lblCommAssetClass.Text = "lblCommAssetClass"
        '
        'btnClear
        '
        Me.btnClear.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnClear.ImageOptions.Image = My.Resources.Resources.Fendaren_Clear
        Me.btnClear.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnClear.Location = New System.Drawing.Point(481, 101)
        Me.btnClear.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(104, 69)
        Me.btnClear.TabIndex = 8
        Me.btnClear.Text = "btnClear"
        '
        'lblCalcBasis
        '
        Me.lblCalcBasis.Location = New System.Drawing.Point(52, 219)
        Me.lblCalcBasis.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblCalcBasis.Name = "lblCalcBasis"
        Me.lblCalcBasis.Size = New System.Drawing.Size(66, 16)
        Me.lblCalcBasis.TabIndex = 28
        Me.lblCalcBasis.Text = "lblCalcBasis"
        '
        'lblOvrRate
        '
        Me.lblOvrRate.Location = New System.Drawing.Point(52, 191)
        Me.lblOvrRate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblOvrRate.Name = "lblOvrRate"
        Me.lblOvrRate.Size = New System.Drawing.Size(59, 16)
        Me.lblOvrRate.TabIndex = 26
        Me.lblOvrRate.Text = "lblOvrRate"
        '
        'grpEntry
        '
        Me.grpEntry.Controls.Add(Me.lblEntitledAgent)
        Me.grpEntry.Controls.Add(Me.lblAgencyRate)
        Me.grpEntry.Controls.Add(Me.lblFundCommCat)
        Me.grpEntry.Controls.Add(Me.lblBaseAgent)
        Me.grpEntry.Controls.Add(Me.calcAgencyRate)
        Me.grpEntry.Controls.Add(Me.cmbEntitledAgent)
        Me.grpEntry.Controls.Add(Me.cmbFundCommCat)
        Me.grpEntry.Controls.Add(Me.cmbCommAssetClass)
        Me.grpEntry.Controls.Add(Me.lblCommAssetClass)
        Me.grpEntry.Controls.Add(Me.cmbBaseAgent)
        Me.grpEntry.Controls.Add(Me.btnClear)
        Me.grpEntry.Controls.Add(Me.CalcOvrRate)
        Me.grpEntry.Controls.Add(Me.lblCalcBasis)
        Me.grpEntry.Controls.Add(Me.lblOvrRate)
        Me.grpEntry.Controls.Add(Me.cmbCalcBasis)
        Me.grpEntry.Controls.Add(Me.btnSave)
        Me.grpEntry.Controls.Add(Me.btnAdd)
        Me.grpEntry.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpEntry.Location = New System.Drawing.Point(0, 73)
        Me.grpEntry.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpEntry.Name = "grpEntry"
        Me.grpEntry.Size = New System.Drawing.Size(860, 279)
        Me.grpEntry.TabIndex = 117
        Me.grpEntry.Text = "grpEntry"
        '
        'lblEntitledAgent
        '
        Me.lblEntitledAgent.Location = New System.Drawing.Point(52, 161)
        Me.lblEntitledAgent.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblEntitledAgent.Name = "lblEntitledAgent"
        Me.lblEntitledAgent.Size = New System.Drawing.Size(88, 16)
        Me.lblEntitledAgent.TabIndex = 42
        Me.lblEntitledAgent.Text = "lblEntitledAgent"
        '
        'lblAgencyRate
        '
        Me.lblAgencyRate.Location = New System.Drawing.Point(52, 131)
        Me.lblAgencyRate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblAgencyRate.Name = "lblAgencyRate"
        Me.lblAgencyRate.Size = New System.Drawing.Size(80, 16)
        Me.lblAgencyRate.TabIndex = 41
        Me.lblAgencyRate.Text = "lblAgencyRate"
        '
        'lblFundCommCat
        '
        Me.lblFundCommCat.Location = New System.Drawing.Point(52, 101)
        Me.lblFundCommCat.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblFundCommCat.Name = "lblFundCommCat"
        Me.lblFundCommCat.Size = New System.Drawing.Size(97, 16)
        Me.lblFundCommCat.TabIndex = 40
        Me.lblFundCommCat.Text = "lblFundCommCat"
        '
        'lblBaseAgent
        '
        Me.lblBaseAgent.Location = New System.Drawing.Point(52, 44)
        Me.lblBaseAgent.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblBaseAgent.Name = "lblBaseAgent"
        Me.lblBaseAgent.Size = New System.Drawing.Size(73, 16)
        Me.lblBaseAgent.TabIndex = 39
        Me.lblBaseAgent.Text = "lblBaseAgent"
        '
        'calcAgencyRate
        '
        Me.calcAgencyRate.Location = New System.Drawing.Point(212, 128)
        Me.calcAgencyRate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.calcAgencyRate.Name = "calcAgencyRate"
        Me.calcAgencyRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcAgencyRate.Properties.Appearance.Options.UseBackColor = True
        Me.calcAgencyRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.calcAgencyRate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.calcAgencyRate.Properties.MaskSettings.Set("mask", "p4")
        Me.calcAgencyRate.Size = New System.Drawing.Size(152, 22)
        Me.calcAgencyRate.TabIndex = 4
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        Me.dvpMstAgentSpecial.SetValidationRule(Me.calcAgencyRate, ConditionValidationRule8)
        '
        'cmbEntitledAgent
        '
        Me.cmbEntitledAgent.Location = New System.Drawing.Point(212, 158)
        Me.cmbEntitledAgent.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbEntitledAgent.Name = "cmbEntitledAgent"
        Me.cmbEntitledAgent.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbEntitledAgent.Properties.Appearance.Options.UseBackColor = True
        Me.cmbEntitledAgent.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbEntitledAgent.Properties.DropDownRows = 8
        Me.cmbEntitledAgent.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbEntitledAgent.Properties.HotTrackItems = False
        Me.cmbEntitledAgent.Properties.NullText = ""
        Me.cmbEntitledAgent.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbEntitledAgent.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbEntitledAgent.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbEntitledAgent.Size = New System.Drawing.Size(152, 22)
        Me.cmbEntitledAgent.TabIndex = 5
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = "This value is not valid"
        Me.dvpMstAgentSpecial.SetValidationRule(Me.cmbEntitledAgent, ConditionValidationRule9)
        '
        'cmbFundCommCat
        '
        Me.cmbFundCommCat.Location = New System.Drawing.Point(212, 98)
        Me.cmbFundCommCat.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbFundCommCat.Name = "cmbFundCommCat"
        Me.cmbFundCommCat.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCommCat.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFundCommCat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFundCommCat.Properties.DropDownRows = 8
        Me.cmbFundCommCat.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCommCat.Properties.HotTrackItems = False
        Me.cmbFundCommCat.Properties.NullText = ""
        Me.cmbFundCommCat.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCommCat.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCommCat.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCommCat.Size = New System.Drawing.Size(152, 22)
        Me.cmbFundCommCat.TabIndex = 3
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpMstAgentSpecial.SetValidationRule(Me.cmbFundCommCat, ConditionValidationRule1)
        '
        'cmbCommAssetClass
        '
        Me.cmbCommAssetClass.Location = New System.Drawing.Point(212, 68)
        Me.cmbCommAssetClass.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbCommAssetClass.Name = "cmbCommAssetClass"
        Me.cmbCommAssetClass.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCommAssetClass.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCommAssetClass.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbCommAssetClass.Properties.DropDownRows = 8
        Me.cmbCommAssetClass.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbCommAssetClass.Properties.HotTrackItems = False
        Me.cmbCommAssetClass.Properties.NullText = ""
        Me.cmbCommAssetClass.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCommAssetClass.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbCommAssetClass.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCommAssetClass.Size = New System.Drawing.Size(152, 22)
        Me.cmbCommAssetClass.TabIndex = 2
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpMstAgentSpecial.SetValidationRule(Me.cmbCommAssetClass, ConditionValidationRule2)
        '
        'cmbBaseAgent
        '
        Me.cmbBaseAgent.Location = New System.Drawing.Point(212, 41)
        Me.cmbBaseAgent.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbBaseAgent.Name = "cmbBaseAgent"
        Me.cmbBaseAgent.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbBaseAgent.Properties.Appearance.Options.UseBackColor = True
        Me.cmbBaseAgent.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbBaseAgent.Properties.DropDownRows = 8
        Me.cmbBaseAgent.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbBaseAgent.Properties.HotTrackItems = False
        Me.cmbBaseAgent.Properties.NullText = ""
        Me.cmbBaseAgent.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbBaseAgent.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbBaseAgent.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbBaseAgent.Size = New System.Drawing.Size(152, 22)
        Me.cmbBaseAgent.TabIndex = 1
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpMstAgentSpecial.SetValidationRule(Me.cmbBaseAgent, ConditionValidationRule3)
        '
        'CalcOvrRate
        '
        Me.CalcOvrRate.Location = New System.Drawing.Point(212, 188)
        Me.CalcOvrRate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcOvrRate.Name = "CalcOvrRate"
        Me.CalcOvrRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcOvrRate.Properties.Appearance.Options.UseBackColor = True
        Me.CalcOvrRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.CalcOvrRate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcOvrRate.Properties.MaskSettings.Set("mask", "p4")
        Me.CalcOvrRate.Size = New System.Drawing.Size(152, 22)
        Me.CalcOvrRate.TabIndex = 6
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpMstAgentSpecial.SetValidationRule(Me.CalcOvrRate, ConditionValidationRule6)
        '
        'cmbCalcBasis
        '
        Me.cmbCalcBasis.Location = New System.Drawing.Point(212, 216)
        Me.cmbCalcBasis.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbCalcBasis.Name = "cmbCalcBasis"
        Me.cmbCalcBasis.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCalcBasis.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCalcBasis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbCalcBasis.Properties.DropDownRows = 8
        Me.cmbCalcBasis.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbCalcBasis.Properties.HotTrackItems = False
        Me.cmbCalcBasis.Properties.NullText = ""
        Me.cmbCalcBasis.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCalcBasis.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbCalcBasis.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCalcBasis.Size = New System.Drawing.Size(152, 22)
        Me.cmbCalcBasis.TabIndex = 7
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.dvpMstAgentSpecial.SetValidationRule(Me.cmbCalcBasis, ConditionValidationRule7)
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSave.ImageOptions.Image = My.Resources.Resources.Fendaren_Save
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnSave.Location = New System.Drawing.Point(591, 179)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(104, 69)
        Me.btnSave.TabIndex = 10
        Me.btnSave.Text = "btnSave"
        '
        'btnAdd
        '
        Me.btnAdd.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnAdd.ImageOptions.Image = My.Resources.Resources.Fendaren_Add
        Me.btnAdd.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnAdd.Location = New System.Drawing.Point(481, 179)
        Me.btnAdd.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(104, 69)
        Me.btnAdd.TabIndex = 9
        Me.btnAdd.Text = "btnAdd"
        '
        'gccOvrCalcBasis
        '
        Me.gccOvrCalcBasis.Caption = "gccOvrCalcBasis"
        Me.gccOvrCalcBasis.FieldName = "OvrCalcBasis"
        Me.gccOvrCalcBasis.MinWidth = 25
        Me.gccOvrCalcBasis.Name = "gccOvrCalcBasis"
        Me.gccOvrCalcBasis.Visible = True
        Me.gccOvrCalcBasis.VisibleIndex = 6
        Me.gccOvrCalcBasis.Width = 94
        '
        'gccOvrRate
        '
        Me.gccOvrRate.Caption = "gccOvrRate"
        Me.gccOvrRate.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        Me.gccOvrRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccOvrRate.FieldName = "OverrideRate"
        Me.gccOvrRate.MinWidth = 25
        Me.gccOvrRate.Name = "gccOvrRate"
        Me.gccOvrRate.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "OverrideRate", "{0:#,##0.00%;(#,##0.00)%;0.00%}")})
        Me.gccOvrRate.Visible = True
        Me.gccOvrRate.VisibleIndex = 5
        Me.gccOvrRate.Width = 94
        '
        'gccProductType
        '
        Me.gccProductType.Caption = "gccProductType"
        Me.gccProductType.FieldName = "qCommAssetClass"
        Me.gccProductType.MinWidth = 23
        Me.gccProductType.Name = "gccProductType"
        Me.gccProductType.Visible = True
        Me.gccProductType.VisibleIndex = 1
        Me.gccProductType.Width = 87
        '
        'gccBaseAgent
        '
        Me.gccBaseAgent.Caption = "gccBaseAgent"
        Me.gccBaseAgent.FieldName = "qSubAgentCode"
        Me.gccBaseAgent.MinWidth = 25
        Me.gccBaseAgent.Name = "gccBaseAgent"
        Me.gccBaseAgent.Visible = True
        Me.gccBaseAgent.VisibleIndex = 2
        Me.gccBaseAgent.Width = 94
        '
        'gvAgentMstSpecial
        '
        Me.gvAgentMstSpecial.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccFundCommCAT, Me.gccProductType, Me.gccBaseAgent, Me.gccEntitledAgent, Me.gccAgencySharingRate, Me.gccOvrRate, Me.gccOvrCalcBasis})
        Me.gvAgentMstSpecial.DetailHeight = 431
        Me.gvAgentMstSpecial.FixedLineWidth = 3
        Me.gvAgentMstSpecial.GridControl = Me.gcAgentMstSpecial
        Me.gvAgentMstSpecial.Name = "gvAgentMstSpecial"
        Me.gvAgentMstSpecial.OptionsBehavior.Editable = False
        Me.gvAgentMstSpecial.OptionsBehavior.ReadOnly = True
        Me.gvAgentMstSpecial.OptionsView.ColumnAutoWidth = False
        Me.gvAgentMstSpecial.OptionsView.ShowFooter = True
        Me.gvAgentMstSpecial.OptionsView.ShowGroupPanel = False
        '
        'gccFundCommCAT
        '
        Me.gccFundCommCAT.Caption = "gccFundCommCAT"
        Me.gccFundCommCAT.FieldName = "FundCommCat"
        Me.gccFundCommCAT.MinWidth = 25
        Me.gccFundCommCAT.Name = "gccFundCommCAT"
        Me.gccFundCommCAT.Visible = True
        Me.gccFundCommCAT.VisibleIndex = 0
        Me.gccFundCommCAT.Width = 94
        '
        'gccEntitledAgent
        '
        Me.gccEntitledAgent.Caption = "gccEntitledAgent"
        Me.gccEntitledAgent.FieldName = "qAgentCode"
        Me.gccEntitledAgent.MinWidth = 25
        Me.gccEntitledAgent.Name = "gccEntitledAgent"
        Me.gccEntitledAgent.Visible = True
        Me.gccEntitledAgent.VisibleIndex = 3
        Me.gccEntitledAgent.Width = 94
        '
        'gccAgencySharingRate
        '
        Me.gccAgencySharingRate.Caption = "gccAgencySharingRate"
        Me.gccAgencySharingRate.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        Me.gccAgencySharingRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccAgencySharingRate.FieldName = "AgencySharingRate"
        Me.gccAgencySharingRate.MinWidth = 25
        Me.gccAgencySharingRate.Name = "gccAgencySharingRate"
        Me.gccAgencySharingRate.Visible = True
        Me.gccAgencySharingRate.VisibleIndex = 4
        Me.gccAgencySharingRate.Width = 94
        '
        'gcAgentMstSpecial
        '
        Me.gcAgentMstSpecial.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcAgentMstSpecial.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcAgentMstSpecial.Location = New System.Drawing.Point(2, 28)
        Me.gcAgentMstSpecial.MainView = Me.gvAgentMstSpecial
        Me.gcAgentMstSpecial.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcAgentMstSpecial.Name = "gcAgentMstSpecial"
        Me.gcAgentMstSpecial.Size = New System.Drawing.Size(856, 302)
        Me.gcAgentMstSpecial.TabIndex = 11
        Me.gcAgentMstSpecial.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvAgentMstSpecial})
        '
        'grpComChartDetails
        '
        Me.grpComChartDetails.Controls.Add(Me.gcAgentMstSpecial)
        Me.grpComChartDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpComChartDetails.Location = New System.Drawing.Point(0, 352)
        Me.grpComChartDetails.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpComChartDetails.Name = "grpComChartDetails"
        Me.grpComChartDetails.Size = New System.Drawing.Size(860, 332)
        Me.grpComChartDetails.TabIndex = 116
        Me.grpComChartDetails.Text = "grpComChartDetails"
        '
        'FormRAGAgentMasterSpecialSdf
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(860, 684)
        Me.Controls.Add(Me.grpComChartDetails)
        Me.Controls.Add(Me.grpEntry)
        Me.Controls.Add(Me.PcHeader)
        Me.Name = "FormRAGAgentMasterSpecialSdf"
        Me.Text = "FormRAGAgentMasterSpecialSdf"
        CType(Me.PcHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PcHeader.ResumeLayout(False)
        Me.PcHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpEntry, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpEntry.ResumeLayout(False)
        Me.grpEntry.PerformLayout()
        CType(Me.calcAgencyRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbEntitledAgent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCommCat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCommAssetClass.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBaseAgent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcOvrRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCalcBasis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpMstAgentSpecial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvAgentMstSpecial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcAgentMstSpecial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpComChartDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpComChartDetails.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PcHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents lblCommAssetClass As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblCalcBasis As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblOvrRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpEntry As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblEntitledAgent As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAgencyRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFundCommCat As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBaseAgent As DevExpress.XtraEditors.LabelControl
    Friend WithEvents calcAgencyRate As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents dvpMstAgentSpecial As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents cmbEntitledAgent As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbFundCommCat As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbCommAssetClass As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbBaseAgent As FendarenControls.FendarenLookUpEdit
    Friend WithEvents CalcOvrRate As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents cmbCalcBasis As FendarenControls.FendarenLookUpEdit
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gccOvrCalcBasis As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccOvrRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccProductType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccBaseAgent As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvAgentMstSpecial As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gcAgentMstSpecial As DevExpress.XtraGrid.GridControl
    Friend WithEvents grpComChartDetails As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gccAgencySharingRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFundCommCAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccEntitledAgent As DevExpress.XtraGrid.Columns.GridColumn
End Class
