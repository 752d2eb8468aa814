<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormFundAccrualFee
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
        Me.lblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.lblFeeType = New DevExpress.XtraEditors.LabelControl()
        Me.lblFeeCalcMethod = New DevExpress.XtraEditors.LabelControl()
        Me.lblBaseValue = New DevExpress.XtraEditors.LabelControl()
        Me.lblAssetClass = New DevExpress.XtraEditors.LabelControl()
        Me.lblSettleCode = New DevExpress.XtraEditors.LabelControl()
        Me.lblCloseCycle = New DevExpress.XtraEditors.LabelControl()
        Me.lblFrequency = New DevExpress.XtraEditors.LabelControl()
        Me.lblLeapYrMethod = New DevExpress.XtraEditors.LabelControl()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.cmbFeeType = New FendarenControls.FendarenLookUpEdit()
        Me.cmbFeeCalcMethod = New FendarenControls.FendarenLookUpEdit()
        Me.cmbBaseValue = New FendarenControls.FendarenLookUpEdit()
        Me.cmbLeapYrMethod = New FendarenControls.FendarenLookUpEdit()
        Me.cmbSettleCode = New FendarenControls.FendarenLookUpEdit()
        Me.cmbCycle = New FendarenControls.FendarenLookUpEdit()
        Me.cmbFrequency = New FendarenControls.FendarenLookUpEdit()
        Me.cmbAssetClass = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.gcFee = New DevExpress.XtraGrid.GridControl()
        Me.gvFee = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFeeType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFeeCalcMethod = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBaseValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAssetClass = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFormula = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSettleCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCloseCycle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFrequency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccLeapYrMethod = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFormulaField = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCurrencyCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccIndexBenchmark = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grpEntry = New DevExpress.XtraEditors.GroupControl()
        Me.LblApplyAll = New DevExpress.XtraEditors.LabelControl()
        Me.ChkAllFund = New DevExpress.XtraEditors.CheckEdit()
        Me.cmbCurrency = New FendarenControls.FendarenLookUpEdit()
        Me.cmbIndex = New FendarenControls.FendarenLookUpEdit()
        Me.lblCurrency = New DevExpress.XtraEditors.LabelControl()
        Me.lblIndex = New DevExpress.XtraEditors.LabelControl()
        Me.btnFormula = New DevExpress.XtraEditors.SimpleButton()
        Me.lblFormula = New DevExpress.XtraEditors.LabelControl()
        Me.mmFormula = New DevExpress.XtraEditors.MemoEdit()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnClear = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.grpFeeDetails = New DevExpress.XtraEditors.GroupControl()
        Me.dvpFee = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpBaseValue = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpFormula = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFeeType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFeeCalcMethod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBaseValue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbLeapYrMethod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSettleCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCycle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFrequency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbAssetClass.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcFee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvFee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpEntry, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpEntry.SuspendLayout()
        CType(Me.ChkAllFund.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbIndex.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mmFormula.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpFeeDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFeeDetails.SuspendLayout()
        CType(Me.dvpFee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpBaseValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpFormula, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblFundCode
        '
        Me.lblFundCode.Location = New System.Drawing.Point(17, 41)
        Me.lblFundCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblFundCode.Name = "lblFundCode"
        Me.lblFundCode.Size = New System.Drawing.Size(70, 16)
        Me.lblFundCode.TabIndex = 0
        Me.lblFundCode.Text = "lblFundCode"
        '
        'lblFeeType
        '
        Me.lblFeeType.Location = New System.Drawing.Point(17, 73)
        Me.lblFeeType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblFeeType.Name = "lblFeeType"
        Me.lblFeeType.Size = New System.Drawing.Size(62, 16)
        Me.lblFeeType.TabIndex = 1
        Me.lblFeeType.Text = "lblFeeType"
        '
        'lblFeeCalcMethod
        '
        Me.lblFeeCalcMethod.Location = New System.Drawing.Point(17, 105)
        Me.lblFeeCalcMethod.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblFeeCalcMethod.Name = "lblFeeCalcMethod"
        Me.lblFeeCalcMethod.Size = New System.Drawing.Size(100, 16)
        Me.lblFeeCalcMethod.TabIndex = 2
        Me.lblFeeCalcMethod.Text = "lblFeeCalcMethod"
        '
        'lblBaseValue
        '
        Me.lblBaseValue.Location = New System.Drawing.Point(17, 199)
        Me.lblBaseValue.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblBaseValue.Name = "lblBaseValue"
        Me.lblBaseValue.Size = New System.Drawing.Size(72, 16)
        Me.lblBaseValue.TabIndex = 3
        Me.lblBaseValue.Text = "lblBaseValue"
        '
        'lblAssetClass
        '
        Me.lblAssetClass.Location = New System.Drawing.Point(17, 231)
        Me.lblAssetClass.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblAssetClass.Name = "lblAssetClass"
        Me.lblAssetClass.Size = New System.Drawing.Size(74, 16)
        Me.lblAssetClass.TabIndex = 4
        Me.lblAssetClass.Text = "lblAssetClass"
        '
        'lblSettleCode
        '
        Me.lblSettleCode.Location = New System.Drawing.Point(17, 263)
        Me.lblSettleCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblSettleCode.Name = "lblSettleCode"
        Me.lblSettleCode.Size = New System.Drawing.Size(75, 16)
        Me.lblSettleCode.TabIndex = 5
        Me.lblSettleCode.Text = "lblSettleCode"
        '
        'lblCloseCycle
        '
        Me.lblCloseCycle.Location = New System.Drawing.Point(19, 295)
        Me.lblCloseCycle.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblCloseCycle.Name = "lblCloseCycle"
        Me.lblCloseCycle.Size = New System.Drawing.Size(74, 16)
        Me.lblCloseCycle.TabIndex = 6
        Me.lblCloseCycle.Text = "lblCloseCycle"
        '
        'lblFrequency
        '
        Me.lblFrequency.Location = New System.Drawing.Point(17, 327)
        Me.lblFrequency.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblFrequency.Name = "lblFrequency"
        Me.lblFrequency.Size = New System.Drawing.Size(72, 16)
        Me.lblFrequency.TabIndex = 7
        Me.lblFrequency.Text = "lblFrequency"
        '
        'lblLeapYrMethod
        '
        Me.lblLeapYrMethod.Location = New System.Drawing.Point(17, 358)
        Me.lblLeapYrMethod.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblLeapYrMethod.Name = "lblLeapYrMethod"
        Me.lblLeapYrMethod.Size = New System.Drawing.Size(94, 16)
        Me.lblLeapYrMethod.TabIndex = 8
        Me.lblLeapYrMethod.Text = "lblLeapYrMethod"
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(174, 37)
        Me.cmbFundCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(152, 22)
        Me.cmbFundCode.TabIndex = 1
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpFee.SetValidationRule(Me.cmbFundCode, ConditionValidationRule1)
        '
        'cmbFeeType
        '
        Me.cmbFeeType.Location = New System.Drawing.Point(174, 69)
        Me.cmbFeeType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbFeeType.Name = "cmbFeeType"
        Me.cmbFeeType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFeeType.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFeeType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)})
        Me.cmbFeeType.Properties.DropDownRows = 8
        Me.cmbFeeType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFeeType.Properties.HotTrackItems = False
        Me.cmbFeeType.Properties.NullText = ""
        Me.cmbFeeType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFeeType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFeeType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFeeType.Size = New System.Drawing.Size(152, 22)
        Me.cmbFeeType.TabIndex = 2
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpFee.SetValidationRule(Me.cmbFeeType, ConditionValidationRule2)
        '
        'cmbFeeCalcMethod
        '
        Me.cmbFeeCalcMethod.Location = New System.Drawing.Point(174, 101)
        Me.cmbFeeCalcMethod.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbFeeCalcMethod.Name = "cmbFeeCalcMethod"
        Me.cmbFeeCalcMethod.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFeeCalcMethod.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFeeCalcMethod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFeeCalcMethod.Properties.DropDownRows = 8
        Me.cmbFeeCalcMethod.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFeeCalcMethod.Properties.HotTrackItems = False
        Me.cmbFeeCalcMethod.Properties.NullText = ""
        Me.cmbFeeCalcMethod.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFeeCalcMethod.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFeeCalcMethod.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFeeCalcMethod.Size = New System.Drawing.Size(152, 22)
        Me.cmbFeeCalcMethod.TabIndex = 3
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpFee.SetValidationRule(Me.cmbFeeCalcMethod, ConditionValidationRule3)
        '
        'cmbBaseValue
        '
        Me.cmbBaseValue.Location = New System.Drawing.Point(174, 196)
        Me.cmbBaseValue.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbBaseValue.Name = "cmbBaseValue"
        Me.cmbBaseValue.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbBaseValue.Properties.Appearance.Options.UseBackColor = True
        Me.cmbBaseValue.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbBaseValue.Properties.DropDownRows = 8
        Me.cmbBaseValue.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbBaseValue.Properties.HotTrackItems = False
        Me.cmbBaseValue.Properties.NullText = ""
        Me.cmbBaseValue.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbBaseValue.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbBaseValue.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbBaseValue.Size = New System.Drawing.Size(152, 22)
        Me.cmbBaseValue.TabIndex = 6
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpBaseValue.SetValidationRule(Me.cmbBaseValue, ConditionValidationRule4)
        '
        'cmbLeapYrMethod
        '
        Me.cmbLeapYrMethod.Location = New System.Drawing.Point(174, 354)
        Me.cmbLeapYrMethod.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbLeapYrMethod.Name = "cmbLeapYrMethod"
        Me.cmbLeapYrMethod.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbLeapYrMethod.Properties.Appearance.Options.UseBackColor = True
        Me.cmbLeapYrMethod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbLeapYrMethod.Properties.DropDownRows = 8
        Me.cmbLeapYrMethod.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbLeapYrMethod.Properties.HotTrackItems = False
        Me.cmbLeapYrMethod.Properties.NullText = ""
        Me.cmbLeapYrMethod.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbLeapYrMethod.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbLeapYrMethod.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbLeapYrMethod.Size = New System.Drawing.Size(152, 22)
        Me.cmbLeapYrMethod.TabIndex = 11
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpFee.SetValidationRule(Me.cmbLeapYrMethod, ConditionValidationRule5)
        '
        'cmbSettleCode
        '
        Me.cmbSettleCode.Location = New System.Drawing.Point(174, 260)
        Me.cmbSettleCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbSettleCode.Name = "cmbSettleCode"
        Me.cmbSettleCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbSettleCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbSettleCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbSettleCode.Properties.DropDownRows = 8
        Me.cmbSettleCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbSettleCode.Properties.HotTrackItems = False
        Me.cmbSettleCode.Properties.NullText = ""
        Me.cmbSettleCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbSettleCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbSettleCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbSettleCode.Size = New System.Drawing.Size(152, 22)
        Me.cmbSettleCode.TabIndex = 8
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpBaseValue.SetValidationRule(Me.cmbSettleCode, ConditionValidationRule6)
        '
        'cmbCycle
        '
        Me.cmbCycle.Location = New System.Drawing.Point(174, 292)
        Me.cmbCycle.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbCycle.Name = "cmbCycle"
        Me.cmbCycle.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCycle.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCycle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbCycle.Properties.DropDownRows = 8
        Me.cmbCycle.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbCycle.Properties.HotTrackItems = False
        Me.cmbCycle.Properties.NullText = ""
        Me.cmbCycle.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCycle.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbCycle.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCycle.Size = New System.Drawing.Size(152, 22)
        Me.cmbCycle.TabIndex = 9
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.dvpFee.SetValidationRule(Me.cmbCycle, ConditionValidationRule7)
        '
        'cmbFrequency
        '
        Me.cmbFrequency.Location = New System.Drawing.Point(174, 324)
        Me.cmbFrequency.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbFrequency.Name = "cmbFrequency"
        Me.cmbFrequency.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFrequency.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFrequency.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFrequency.Properties.DropDownRows = 8
        Me.cmbFrequency.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFrequency.Properties.HotTrackItems = False
        Me.cmbFrequency.Properties.NullText = ""
        Me.cmbFrequency.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFrequency.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFrequency.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFrequency.Size = New System.Drawing.Size(152, 22)
        Me.cmbFrequency.TabIndex = 10
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        Me.dvpFee.SetValidationRule(Me.cmbFrequency, ConditionValidationRule8)
        '
        'cmbAssetClass
        '
        Me.cmbAssetClass.Location = New System.Drawing.Point(174, 228)
        Me.cmbAssetClass.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbAssetClass.Name = "cmbAssetClass"
        Me.cmbAssetClass.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbAssetClass.Size = New System.Drawing.Size(152, 22)
        Me.cmbAssetClass.TabIndex = 7
        '
        'gcFee
        '
        Me.gcFee.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcFee.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcFee.Location = New System.Drawing.Point(2, 28)
        Me.gcFee.MainView = Me.gvFee
        Me.gcFee.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcFee.Name = "gcFee"
        Me.gcFee.Size = New System.Drawing.Size(833, 205)
        Me.gcFee.TabIndex = 14
        Me.gcFee.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvFee})
        '
        'gvFee
        '
        Me.gvFee.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccFundCode, Me.gccFeeType, Me.gccFeeCalcMethod, Me.gccBaseValue, Me.gccAssetClass, Me.gccFormula, Me.gccSettleCode, Me.gccCloseCycle, Me.gccFrequency, Me.gccLeapYrMethod, Me.gccFormulaField, Me.gccCurrencyCode, Me.gccIndexBenchmark})
        Me.gvFee.DetailHeight = 431
        Me.gvFee.GridControl = Me.gcFee
        Me.gvFee.Name = "gvFee"
        Me.gvFee.OptionsBehavior.Editable = False
        Me.gvFee.OptionsBehavior.ReadOnly = True
        Me.gvFee.OptionsView.ColumnAutoWidth = False
        Me.gvFee.OptionsView.ShowGroupPanel = False
        '
        'gccFundCode
        '
        Me.gccFundCode.Caption = "gccFundCode"
        Me.gccFundCode.FieldName = "qFundCode"
        Me.gccFundCode.MinWidth = 23
        Me.gccFundCode.Name = "gccFundCode"
        Me.gccFundCode.Visible = True
        Me.gccFundCode.VisibleIndex = 0
        Me.gccFundCode.Width = 87
        '
        'gccFeeType
        '
        Me.gccFeeType.Caption = "gccFeeType"
        Me.gccFeeType.FieldName = "qFeeType"
        Me.gccFeeType.MinWidth = 23
        Me.gccFeeType.Name = "gccFeeType"
        Me.gccFeeType.Visible = True
        Me.gccFeeType.VisibleIndex = 1
        Me.gccFeeType.Width = 87
        '
        'gccFeeCalcMethod
        '
        Me.gccFeeCalcMethod.Caption = "gccFeeCalcMethod"
        Me.gccFeeCalcMethod.FieldName = "FeeCalcMethod"
        Me.gccFeeCalcMethod.MinWidth = 23
        Me.gccFeeCalcMethod.Name = "gccFeeCalcMethod"
        Me.gccFeeCalcMethod.Visible = True
        Me.gccFeeCalcMethod.VisibleIndex = 2
        Me.gccFeeCalcMethod.Width = 87
        '
        'gccBaseValue
        '
        Me.gccBaseValue.Caption = "gccBaseValue"
        Me.gccBaseValue.FieldName = "BaseValue"
        Me.gccBaseValue.MinWidth = 23
        Me.gccBaseValue.Name = "gccBaseValue"
        Me.gccBaseValue.Visible = True
        Me.gccBaseValue.VisibleIndex = 3
        Me.gccBaseValue.Width = 87
        '
        'gccAssetClass
        '
        Me.gccAssetClass.Caption = "gccAssetClass"
        Me.gccAssetClass.FieldName = "AssetClass"
        Me.gccAssetClass.MinWidth = 23
        Me.gccAssetClass.Name = "gccAssetClass"
        Me.gccAssetClass.Visible = True
        Me.gccAssetClass.VisibleIndex = 4
        Me.gccAssetClass.Width = 87
        '
        'gccFormula
        '
        Me.gccFormula.Caption = "gccFormula"
        Me.gccFormula.FieldName = "Formula"
        Me.gccFormula.MinWidth = 23
        Me.gccFormula.Name = "gccFormula"
        Me.gccFormula.Visible = True
        Me.gccFormula.VisibleIndex = 5
        Me.gccFormula.Width = 87
        '
        'gccSettleCode
        '
        Me.gccSettleCode.Caption = "gccSettleCode"
        Me.gccSettleCode.FieldName = "qSettleCode"
        Me.gccSettleCode.MinWidth = 23
        Me.gccSettleCode.Name = "gccSettleCode"
        Me.gccSettleCode.Visible = True
        Me.gccSettleCode.VisibleIndex = 6
        Me.gccSettleCode.Width = 87
        '
        'gccCloseCycle
        '
        Me.gccCloseCycle.Caption = "gccCloseCycle"
        Me.gccCloseCycle.FieldName = "CloseCycle"
        Me.gccCloseCycle.MinWidth = 23
        Me.gccCloseCycle.Name = "gccCloseCycle"
        Me.gccCloseCycle.Visible = True
        Me.gccCloseCycle.VisibleIndex = 7
        Me.gccCloseCycle.Width = 87
        '
        'gccFrequency
        '
        Me.gccFrequency.Caption = "gccFrequency"
        Me.gccFrequency.FieldName = "Frequency"
        Me.gccFrequency.MinWidth = 23
        Me.gccFrequency.Name = "gccFrequency"
        Me.gccFrequency.Visible = True
        Me.gccFrequency.VisibleIndex = 8
        Me.gccFrequency.Width = 87
        '
        'gccLeapYrMethod
        '
        Me.gccLeapYrMethod.Caption = "gccLeapYrMethod"
        Me.gccLeapYrMethod.FieldName = "LeapYearMethod"
        Me.gccLeapYrMethod.MinWidth = 23
        Me.gccLeapYrMethod.Name = "gccLeapYrMethod"
        Me.gccLeapYrMethod.Visible = True
        Me.gccLeapYrMethod.VisibleIndex = 9
        Me.gccLeapYrMethod.Width = 87
        '
        'gccFormulaField
        '
        Me.gccFormulaField.Caption = "gccFormulaField"
        Me.gccFormulaField.FieldName = "FormulaField"
        Me.gccFormulaField.MinWidth = 23
        Me.gccFormulaField.Name = "gccFormulaField"
        Me.gccFormulaField.Width = 87
        '
        'gccCurrencyCode
        '
        Me.gccCurrencyCode.Caption = "gccCurrencyCode"
        Me.gccCurrencyCode.FieldName = "qCurrencyCode"
        Me.gccCurrencyCode.MinWidth = 25
        Me.gccCurrencyCode.Name = "gccCurrencyCode"
        Me.gccCurrencyCode.Visible = True
        Me.gccCurrencyCode.VisibleIndex = 10
        Me.gccCurrencyCode.Width = 94
        '
        'gccIndexBenchmark
        '
        Me.gccIndexBenchmark.Caption = "gccIndexBenchmark"
        Me.gccIndexBenchmark.FieldName = "qIndexBenchmark"
        Me.gccIndexBenchmark.MinWidth = 25
        Me.gccIndexBenchmark.Name = "gccIndexBenchmark"
        Me.gccIndexBenchmark.Visible = True
        Me.gccIndexBenchmark.VisibleIndex = 11
        Me.gccIndexBenchmark.Width = 94
        '
        'grpEntry
        '
        Me.grpEntry.Controls.Add(Me.LblApplyAll)
        Me.grpEntry.Controls.Add(Me.ChkAllFund)
        Me.grpEntry.Controls.Add(Me.cmbCurrency)
        Me.grpEntry.Controls.Add(Me.cmbIndex)
        Me.grpEntry.Controls.Add(Me.lblCurrency)
        Me.grpEntry.Controls.Add(Me.lblIndex)
        Me.grpEntry.Controls.Add(Me.btnFormula)
        Me.grpEntry.Controls.Add(Me.lblFormula)
        Me.grpEntry.Controls.Add(Me.mmFormula)
        Me.grpEntry.Controls.Add(Me.btnSave)
        Me.grpEntry.Controls.Add(Me.btnClear)
        Me.grpEntry.Controls.Add(Me.btnAdd)
        Me.grpEntry.Controls.Add(Me.lblFundCode)
        Me.grpEntry.Controls.Add(Me.lblFeeType)
        Me.grpEntry.Controls.Add(Me.cmbAssetClass)
        Me.grpEntry.Controls.Add(Me.lblFeeCalcMethod)
        Me.grpEntry.Controls.Add(Me.cmbFrequency)
        Me.grpEntry.Controls.Add(Me.lblBaseValue)
        Me.grpEntry.Controls.Add(Me.cmbCycle)
        Me.grpEntry.Controls.Add(Me.lblAssetClass)
        Me.grpEntry.Controls.Add(Me.cmbSettleCode)
        Me.grpEntry.Controls.Add(Me.lblSettleCode)
        Me.grpEntry.Controls.Add(Me.cmbLeapYrMethod)
        Me.grpEntry.Controls.Add(Me.lblCloseCycle)
        Me.grpEntry.Controls.Add(Me.cmbBaseValue)
        Me.grpEntry.Controls.Add(Me.lblFrequency)
        Me.grpEntry.Controls.Add(Me.cmbFeeCalcMethod)
        Me.grpEntry.Controls.Add(Me.lblLeapYrMethod)
        Me.grpEntry.Controls.Add(Me.cmbFeeType)
        Me.grpEntry.Controls.Add(Me.cmbFundCode)
        Me.grpEntry.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpEntry.Location = New System.Drawing.Point(0, 0)
        Me.grpEntry.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpEntry.Name = "grpEntry"
        Me.grpEntry.Size = New System.Drawing.Size(837, 452)
        Me.grpEntry.TabIndex = 112
        Me.grpEntry.Text = "grpEntry"
        '
        'LblApplyAll
        '
        Me.LblApplyAll.Location = New System.Drawing.Point(352, 38)
        Me.LblApplyAll.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblApplyAll.Name = "LblApplyAll"
        Me.LblApplyAll.Size = New System.Drawing.Size(61, 16)
        Me.LblApplyAll.TabIndex = 162
        Me.LblApplyAll.Text = "LblApplyAll"
        '
        'ChkAllFund
        '
        Me.ChkAllFund.Location = New System.Drawing.Point(332, 36)
        Me.ChkAllFund.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ChkAllFund.Name = "ChkAllFund"
        Me.ChkAllFund.Properties.Caption = "Apply to All Fund"
        Me.ChkAllFund.Size = New System.Drawing.Size(24, 21)
        Me.ChkAllFund.TabIndex = 161
        '
        'cmbCurrency
        '
        Me.cmbCurrency.Location = New System.Drawing.Point(174, 388)
        Me.cmbCurrency.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbCurrency.Name = "cmbCurrency"
        Me.cmbCurrency.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCurrency.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCurrency.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbCurrency.Properties.DropDownRows = 8
        Me.cmbCurrency.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbCurrency.Properties.HotTrackItems = False
        Me.cmbCurrency.Properties.NullText = ""
        Me.cmbCurrency.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCurrency.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbCurrency.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCurrency.Size = New System.Drawing.Size(152, 22)
        Me.cmbCurrency.TabIndex = 17
        '
        'cmbIndex
        '
        Me.cmbIndex.Location = New System.Drawing.Point(174, 418)
        Me.cmbIndex.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbIndex.Name = "cmbIndex"
        Me.cmbIndex.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbIndex.Properties.Appearance.Options.UseBackColor = True
        Me.cmbIndex.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbIndex.Properties.DropDownRows = 8
        Me.cmbIndex.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbIndex.Properties.HotTrackItems = False
        Me.cmbIndex.Properties.NullText = ""
        Me.cmbIndex.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbIndex.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbIndex.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbIndex.Size = New System.Drawing.Size(152, 22)
        Me.cmbIndex.TabIndex = 18
        '
        'lblCurrency
        '
        Me.lblCurrency.Location = New System.Drawing.Point(17, 391)
        Me.lblCurrency.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblCurrency.Name = "lblCurrency"
        Me.lblCurrency.Size = New System.Drawing.Size(64, 16)
        Me.lblCurrency.TabIndex = 15
        Me.lblCurrency.Text = "lblCurrency"
        '
        'lblIndex
        '
        Me.lblIndex.Location = New System.Drawing.Point(17, 422)
        Me.lblIndex.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblIndex.Name = "lblIndex"
        Me.lblIndex.Size = New System.Drawing.Size(44, 16)
        Me.lblIndex.TabIndex = 16
        Me.lblIndex.Text = "lblIndex"
        '
        'btnFormula
        '
        Me.btnFormula.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnFormula.ImageOptions.Image = My.Resources.Resources.StartEndOfDay
        Me.btnFormula.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnFormula.Location = New System.Drawing.Point(469, 139)
        Me.btnFormula.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnFormula.Name = "btnFormula"
        Me.btnFormula.Size = New System.Drawing.Size(47, 50)
        Me.btnFormula.TabIndex = 5
        Me.btnFormula.Text = "btnFormula"
        '
        'lblFormula
        '
        Me.lblFormula.Location = New System.Drawing.Point(17, 137)
        Me.lblFormula.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblFormula.Name = "lblFormula"
        Me.lblFormula.Size = New System.Drawing.Size(60, 16)
        Me.lblFormula.TabIndex = 14
        Me.lblFormula.Text = "lblFormula"
        '
        'mmFormula
        '
        Me.mmFormula.Enabled = False
        Me.mmFormula.Location = New System.Drawing.Point(174, 133)
        Me.mmFormula.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.mmFormula.Name = "mmFormula"
        Me.mmFormula.Size = New System.Drawing.Size(273, 57)
        Me.mmFormula.TabIndex = 4
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = "This value is not valid"
        Me.dvpFormula.SetValidationRule(Me.mmFormula, ConditionValidationRule9)
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSave.ImageOptions.Image = My.Resources.Resources.Fendaren_Save
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnSave.Location = New System.Drawing.Point(709, 369)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(104, 69)
        Me.btnSave.TabIndex = 14
        Me.btnSave.Text = "btnSave"
        '
        'btnClear
        '
        Me.btnClear.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnClear.ImageOptions.Image = My.Resources.Resources.Fendaren_Clear
        Me.btnClear.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnClear.Location = New System.Drawing.Point(598, 369)
        Me.btnClear.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(104, 69)
        Me.btnClear.TabIndex = 13
        Me.btnClear.Text = "btnClear"
        '
        'btnAdd
        '
        Me.btnAdd.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnAdd.ImageOptions.Image = My.Resources.Resources.Fendaren_Add
        Me.btnAdd.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnAdd.Location = New System.Drawing.Point(487, 369)
        Me.btnAdd.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(104, 69)
        Me.btnAdd.TabIndex = 12
        Me.btnAdd.Text = "btnAdd"
        '
        'grpFeeDetails
        '
        Me.grpFeeDetails.Controls.Add(Me.gcFee)
        Me.grpFeeDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpFeeDetails.Location = New System.Drawing.Point(0, 452)
        Me.grpFeeDetails.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpFeeDetails.Name = "grpFeeDetails"
        Me.grpFeeDetails.Size = New System.Drawing.Size(837, 235)
        Me.grpFeeDetails.TabIndex = 15
        Me.grpFeeDetails.Text = "grpFeeDetails"
        '
        'FormFundAccrualFee
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(837, 687)
        Me.Controls.Add(Me.grpFeeDetails)
        Me.Controls.Add(Me.grpEntry)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "FormFundAccrualFee"
        Me.Text = "FormFundAccrualFee"
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFeeType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFeeCalcMethod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBaseValue.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbLeapYrMethod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSettleCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCycle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFrequency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbAssetClass.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcFee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvFee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpEntry, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpEntry.ResumeLayout(False)
        Me.grpEntry.PerformLayout()
        CType(Me.ChkAllFund.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbIndex.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mmFormula.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpFeeDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFeeDetails.ResumeLayout(False)
        CType(Me.dvpFee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpBaseValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpFormula, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFeeType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFeeCalcMethod As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBaseValue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAssetClass As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSettleCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCloseCycle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrequency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblLeapYrMethod As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbFeeType As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbFeeCalcMethod As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbBaseValue As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbLeapYrMethod As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbSettleCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbCycle As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbFrequency As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbAssetClass As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents gcFee As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFee As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grpEntry As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grpFeeDetails As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gccFeeType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFeeCalcMethod As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccBaseValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAssetClass As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccSettleCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCloseCycle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFrequency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccLeapYrMethod As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gccFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dvpFee As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents lblFormula As DevExpress.XtraEditors.LabelControl
    Friend WithEvents mmFormula As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents btnFormula As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gccFormula As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents dvpBaseValue As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents dvpFormula As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents gccFormulaField As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmbCurrency As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbIndex As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblCurrency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblIndex As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gccCurrencyCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccIndexBenchmark As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ChkAllFund As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LblApplyAll As DevExpress.XtraEditors.LabelControl
End Class
