<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormLimitType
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
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule8 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule9 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormLimitType))
        Me.GrpFundLimitType = New DevExpress.XtraEditors.GroupControl()
        Me.LblValueField = New DevExpress.XtraEditors.LabelControl()
        Me.CmbValueField = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LblDenoUDV = New DevExpress.XtraEditors.LabelControl()
        Me.TxtDenoUDV = New DevExpress.XtraEditors.TextEdit()
        Me.LblDenominator = New DevExpress.XtraEditors.LabelControl()
        Me.CmbDenominator = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LblThreshold = New DevExpress.XtraEditors.LabelControl()
        Me.TxtThreshold = New DevExpress.XtraEditors.TextEdit()
        Me.LblMode = New DevExpress.XtraEditors.LabelControl()
        Me.RadioGrpCodeType = New DevExpress.XtraEditors.RadioGroup()
        Me.CmbEcoView = New FendarenControls.FendarenLookUpEdit()
        Me.LblEcoView = New DevExpress.XtraEditors.LabelControl()
        Me.LblLimitClass = New DevExpress.XtraEditors.LabelControl()
        Me.CmbLimitClass = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LblActiveFlag = New DevExpress.XtraEditors.LabelControl()
        Me.ChkActive = New DevExpress.XtraEditors.CheckEdit()
        Me.LblMax = New DevExpress.XtraEditors.LabelControl()
        Me.TxtMax = New DevExpress.XtraEditors.TextEdit()
        Me.LblMin = New DevExpress.XtraEditors.LabelControl()
        Me.TxtMin = New DevExpress.XtraEditors.TextEdit()
        Me.CmbCode = New FendarenControls.FendarenLookUpEdit()
        Me.LblCode = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.dvpSave = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.GrpFundLimitType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpFundLimitType.SuspendLayout()
        CType(Me.CmbValueField.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDenoUDV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbDenominator.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtThreshold.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadioGrpCodeType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbEcoView.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbLimitClass.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkActive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.dvpSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrpFundLimitType
        '
        Me.GrpFundLimitType.Controls.Add(Me.LblValueField)
        Me.GrpFundLimitType.Controls.Add(Me.CmbValueField)
        Me.GrpFundLimitType.Controls.Add(Me.LblDenoUDV)
        Me.GrpFundLimitType.Controls.Add(Me.TxtDenoUDV)
        Me.GrpFundLimitType.Controls.Add(Me.LblDenominator)
        Me.GrpFundLimitType.Controls.Add(Me.CmbDenominator)
        Me.GrpFundLimitType.Controls.Add(Me.LblThreshold)
        Me.GrpFundLimitType.Controls.Add(Me.TxtThreshold)
        Me.GrpFundLimitType.Controls.Add(Me.LblMode)
        Me.GrpFundLimitType.Controls.Add(Me.RadioGrpCodeType)
        Me.GrpFundLimitType.Controls.Add(Me.CmbEcoView)
        Me.GrpFundLimitType.Controls.Add(Me.LblEcoView)
        Me.GrpFundLimitType.Controls.Add(Me.LblLimitClass)
        Me.GrpFundLimitType.Controls.Add(Me.CmbLimitClass)
        Me.GrpFundLimitType.Controls.Add(Me.LblActiveFlag)
        Me.GrpFundLimitType.Controls.Add(Me.ChkActive)
        Me.GrpFundLimitType.Controls.Add(Me.LblMax)
        Me.GrpFundLimitType.Controls.Add(Me.TxtMax)
        Me.GrpFundLimitType.Controls.Add(Me.LblMin)
        Me.GrpFundLimitType.Controls.Add(Me.TxtMin)
        Me.GrpFundLimitType.Controls.Add(Me.CmbCode)
        Me.GrpFundLimitType.Controls.Add(Me.LblCode)
        Me.GrpFundLimitType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpFundLimitType.Location = New System.Drawing.Point(0, 50)
        Me.GrpFundLimitType.Name = "GrpFundLimitType"
        Me.GrpFundLimitType.Size = New System.Drawing.Size(434, 361)
        Me.GrpFundLimitType.TabIndex = 53
        Me.GrpFundLimitType.Text = "GrpFundLimitType"
        '
        'LblValueField
        '
        Me.LblValueField.Location = New System.Drawing.Point(58, 194)
        Me.LblValueField.Name = "LblValueField"
        Me.LblValueField.Size = New System.Drawing.Size(61, 13)
        Me.LblValueField.TabIndex = 22
        Me.LblValueField.Text = "LblValueField"
        '
        'CmbValueField
        '
        Me.CmbValueField.Location = New System.Drawing.Point(207, 191)
        Me.CmbValueField.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbValueField.Name = "CmbValueField"
        Me.CmbValueField.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbValueField.Properties.Appearance.Options.UseBackColor = True
        Me.CmbValueField.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.CmbValueField.Properties.DropDownRows = 10
        Me.CmbValueField.Properties.Items.AddRange(New Object() {"Test Value", "Book Value", "Clean Market Value", "N/A"})
        Me.CmbValueField.Size = New System.Drawing.Size(150, 20)
        Me.CmbValueField.TabIndex = 4
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.CmbValueField, ConditionValidationRule1)
        '
        'LblDenoUDV
        '
        Me.LblDenoUDV.Location = New System.Drawing.Point(58, 243)
        Me.LblDenoUDV.Name = "LblDenoUDV"
        Me.LblDenoUDV.Size = New System.Drawing.Size(58, 13)
        Me.LblDenoUDV.TabIndex = 20
        Me.LblDenoUDV.Text = "LblDenoUDV"
        '
        'TxtDenoUDV
        '
        Me.TxtDenoUDV.Location = New System.Drawing.Point(207, 240)
        Me.TxtDenoUDV.Name = "TxtDenoUDV"
        Me.TxtDenoUDV.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtDenoUDV.Properties.Appearance.Options.UseBackColor = True
        Me.TxtDenoUDV.Properties.DisplayFormat.FormatString = "n"
        Me.TxtDenoUDV.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TxtDenoUDV.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtDenoUDV.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TxtDenoUDV.Size = New System.Drawing.Size(150, 20)
        Me.TxtDenoUDV.TabIndex = 6
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.TxtDenoUDV, ConditionValidationRule2)
        '
        'LblDenominator
        '
        Me.LblDenominator.Location = New System.Drawing.Point(58, 218)
        Me.LblDenominator.Name = "LblDenominator"
        Me.LblDenominator.Size = New System.Drawing.Size(74, 13)
        Me.LblDenominator.TabIndex = 18
        Me.LblDenominator.Text = "LblDenominator"
        '
        'CmbDenominator
        '
        Me.CmbDenominator.Location = New System.Drawing.Point(207, 215)
        Me.CmbDenominator.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbDenominator.Name = "CmbDenominator"
        Me.CmbDenominator.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbDenominator.Properties.Appearance.Options.UseBackColor = True
        Me.CmbDenominator.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.CmbDenominator.Properties.Items.AddRange(New Object() {"NAV", "BAV", "CAV", "DAV", "EAV", "N/A", "FIXED_VALUE", "FIXED_UNIT", "TAUM", "USER_DEFINE_VALUE"})
        Me.CmbDenominator.Size = New System.Drawing.Size(150, 20)
        Me.CmbDenominator.TabIndex = 5
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.CmbDenominator, ConditionValidationRule3)
        '
        'LblThreshold
        '
        Me.LblThreshold.Location = New System.Drawing.Point(58, 169)
        Me.LblThreshold.Name = "LblThreshold"
        Me.LblThreshold.Size = New System.Drawing.Size(60, 13)
        Me.LblThreshold.TabIndex = 16
        Me.LblThreshold.Text = "LblThreshold"
        '
        'TxtThreshold
        '
        Me.TxtThreshold.Location = New System.Drawing.Point(207, 166)
        Me.TxtThreshold.Name = "TxtThreshold"
        Me.TxtThreshold.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtThreshold.Properties.Appearance.Options.UseBackColor = True
        Me.TxtThreshold.Properties.DisplayFormat.FormatString = "n"
        Me.TxtThreshold.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TxtThreshold.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtThreshold.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TxtThreshold.Size = New System.Drawing.Size(100, 20)
        Me.TxtThreshold.TabIndex = 3
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.TxtThreshold, ConditionValidationRule4)
        '
        'LblMode
        '
        Me.LblMode.Location = New System.Drawing.Point(58, 36)
        Me.LblMode.Name = "LblMode"
        Me.LblMode.Size = New System.Drawing.Size(39, 13)
        Me.LblMode.TabIndex = 14
        Me.LblMode.Text = "LblMode"
        '
        'RadioGrpCodeType
        '
        Me.RadioGrpCodeType.Location = New System.Drawing.Point(207, 36)
        Me.RadioGrpCodeType.Name = "RadioGrpCodeType"
        Me.RadioGrpCodeType.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.RadioGrpCodeType.Properties.Appearance.Options.UseBackColor = True
        Me.RadioGrpCodeType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Fund"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Fund Group")})
        Me.RadioGrpCodeType.Size = New System.Drawing.Size(150, 49)
        Me.RadioGrpCodeType.TabIndex = 13
        '
        'CmbEcoView
        '
        Me.CmbEcoView.Location = New System.Drawing.Point(207, 315)
        Me.CmbEcoView.Name = "CmbEcoView"
        Me.CmbEcoView.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbEcoView.Properties.Appearance.Options.UseBackColor = True
        Me.CmbEcoView.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Redo)})
        Me.CmbEcoView.Properties.DropDownRows = 8
        Me.CmbEcoView.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbEcoView.Properties.HotTrackItems = False
        Me.CmbEcoView.Properties.NullText = ""
        Me.CmbEcoView.Properties.PopupWidth = 350
        Me.CmbEcoView.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbEcoView.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbEcoView.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbEcoView.Size = New System.Drawing.Size(150, 20)
        Me.CmbEcoView.TabIndex = 9
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.CmbEcoView, ConditionValidationRule5)
        '
        'LblEcoView
        '
        Me.LblEcoView.Location = New System.Drawing.Point(58, 318)
        Me.LblEcoView.Name = "LblEcoView"
        Me.LblEcoView.Size = New System.Drawing.Size(52, 13)
        Me.LblEcoView.TabIndex = 12
        Me.LblEcoView.Text = "LblEcoView"
        '
        'LblLimitClass
        '
        Me.LblLimitClass.Location = New System.Drawing.Point(58, 293)
        Me.LblLimitClass.Name = "LblLimitClass"
        Me.LblLimitClass.Size = New System.Drawing.Size(59, 13)
        Me.LblLimitClass.TabIndex = 11
        Me.LblLimitClass.Text = "LblLimitClass"
        '
        'CmbLimitClass
        '
        Me.CmbLimitClass.Location = New System.Drawing.Point(207, 290)
        Me.CmbLimitClass.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbLimitClass.Name = "CmbLimitClass"
        Me.CmbLimitClass.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbLimitClass.Properties.Appearance.Options.UseBackColor = True
        Me.CmbLimitClass.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.CmbLimitClass.Properties.Items.AddRange(New Object() {"Normal", "Cash Special", "All"})
        Me.CmbLimitClass.Size = New System.Drawing.Size(150, 20)
        Me.CmbLimitClass.TabIndex = 8
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.CmbLimitClass, ConditionValidationRule6)
        '
        'LblActiveFlag
        '
        Me.LblActiveFlag.Location = New System.Drawing.Point(58, 270)
        Me.LblActiveFlag.Name = "LblActiveFlag"
        Me.LblActiveFlag.Size = New System.Drawing.Size(63, 13)
        Me.LblActiveFlag.TabIndex = 10
        Me.LblActiveFlag.Text = "LblActiveFlag"
        '
        'ChkActive
        '
        Me.ChkActive.Location = New System.Drawing.Point(205, 268)
        Me.ChkActive.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ChkActive.Name = "ChkActive"
        Me.ChkActive.Properties.Caption = ""
        Me.ChkActive.Size = New System.Drawing.Size(64, 19)
        Me.ChkActive.TabIndex = 7
        '
        'LblMax
        '
        Me.LblMax.Location = New System.Drawing.Point(58, 143)
        Me.LblMax.Name = "LblMax"
        Me.LblMax.Size = New System.Drawing.Size(33, 13)
        Me.LblMax.TabIndex = 8
        Me.LblMax.Text = "LblMax"
        '
        'TxtMax
        '
        Me.TxtMax.Location = New System.Drawing.Point(207, 140)
        Me.TxtMax.Name = "TxtMax"
        Me.TxtMax.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtMax.Properties.Appearance.Options.UseBackColor = True
        Me.TxtMax.Properties.DisplayFormat.FormatString = "n"
        Me.TxtMax.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TxtMax.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtMax.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TxtMax.Size = New System.Drawing.Size(100, 20)
        Me.TxtMax.TabIndex = 2
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.TxtMax, ConditionValidationRule7)
        '
        'LblMin
        '
        Me.LblMin.Location = New System.Drawing.Point(58, 118)
        Me.LblMin.Name = "LblMin"
        Me.LblMin.Size = New System.Drawing.Size(29, 13)
        Me.LblMin.TabIndex = 6
        Me.LblMin.Text = "LblMin"
        '
        'TxtMin
        '
        Me.TxtMin.Location = New System.Drawing.Point(207, 116)
        Me.TxtMin.Name = "TxtMin"
        Me.TxtMin.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtMin.Properties.Appearance.Options.UseBackColor = True
        Me.TxtMin.Properties.DisplayFormat.FormatString = "n"
        Me.TxtMin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TxtMin.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtMin.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TxtMin.Size = New System.Drawing.Size(100, 20)
        Me.TxtMin.TabIndex = 1
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.TxtMin, ConditionValidationRule8)
        '
        'CmbCode
        '
        Me.CmbCode.Location = New System.Drawing.Point(207, 91)
        Me.CmbCode.Name = "CmbCode"
        Me.CmbCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Redo)})
        Me.CmbCode.Properties.DropDownRows = 8
        Me.CmbCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbCode.Properties.HotTrackItems = False
        Me.CmbCode.Properties.NullText = ""
        Me.CmbCode.Properties.PopupWidth = 350
        Me.CmbCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCode.Size = New System.Drawing.Size(150, 20)
        Me.CmbCode.TabIndex = 0
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.CmbCode, ConditionValidationRule9)
        '
        'LblCode
        '
        Me.LblCode.Location = New System.Drawing.Point(58, 94)
        Me.LblCode.Name = "LblCode"
        Me.LblCode.Size = New System.Drawing.Size(38, 13)
        Me.LblCode.TabIndex = 4
        Me.LblCode.Text = "LblCode"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.BtnSave)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 411)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(434, 50)
        Me.PanelControl1.TabIndex = 54
        '
        'BtnSave
        '
        Me.BtnSave.ImageOptions.Image = CType(resources.GetObject("BtnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSave.Location = New System.Drawing.Point(329, 5)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(100, 40)
        Me.BtnSave.TabIndex = 10
        Me.BtnSave.Text = "BtnSave"
        '
        'dvpSave
        '
        Me.dvpSave.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(434, 50)
        Me.PnHeader.TabIndex = 65
        '
        'LblTitle
        '
        Me.LblTitle.Location = New System.Drawing.Point(75, 15)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(33, 13)
        Me.LblTitle.TabIndex = 3
        Me.LblTitle.Text = "LblTitle"
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = resources.GetObject("PicHeader.EditValue")
        Me.PicHeader.Location = New System.Drawing.Point(25, 5)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(40, 40)
        Me.PicHeader.TabIndex = 0
        '
        'FormLimitType
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(434, 461)
        Me.Controls.Add(Me.GrpFundLimitType)
        Me.Controls.Add(Me.PnHeader)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormLimitType"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormLimitType"
        CType(Me.GrpFundLimitType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpFundLimitType.ResumeLayout(False)
        Me.GrpFundLimitType.PerformLayout()
        CType(Me.CmbValueField.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDenoUDV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbDenominator.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtThreshold.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadioGrpCodeType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbEcoView.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbLimitClass.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkActive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.dvpSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GrpFundLimitType As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CmbEcoView As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblEcoView As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblLimitClass As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbLimitClass As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LblActiveFlag As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ChkActive As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LblMax As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtMax As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblMin As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtMin As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CmbCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dvpSave As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents LblMode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RadioGrpCodeType As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LblThreshold As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtThreshold As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblDenominator As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbDenominator As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LblDenoUDV As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtDenoUDV As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblValueField As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbValueField As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
End Class
