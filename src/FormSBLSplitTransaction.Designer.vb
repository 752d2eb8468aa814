<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSBLSplitTransaction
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSBLSplitTransaction))
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim CompareAgainstControlValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.CompareAgainstControlValidationRule = New DevExpress.XtraEditors.DXErrorProvider.CompareAgainstControlValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim CompareAgainstControlValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.CompareAgainstControlValidationRule = New DevExpress.XtraEditors.DXErrorProvider.CompareAgainstControlValidationRule()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule8 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim CompareAgainstControlValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.CompareAgainstControlValidationRule = New DevExpress.XtraEditors.DXErrorProvider.CompareAgainstControlValidationRule()
        Dim ConditionValidationRule9 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.dtStartDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtStartDate2 = New DevExpress.XtraEditors.DateEdit()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LbTitle = New System.Windows.Forms.Label()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.grpFirstTran = New DevExpress.XtraEditors.GroupControl()
        Me.lblUnitMaximum = New DevExpress.XtraEditors.LabelControl()
        Me.lblRuleMaximum = New DevExpress.XtraEditors.LabelControl()
        Me.lblLendingRate = New DevExpress.XtraEditors.LabelControl()
        Me.txtLendingRate = New DevExpress.XtraEditors.TextEdit()
        Me.lblEndDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtEndDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblStartDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblUnit = New DevExpress.XtraEditors.LabelControl()
        Me.txtUnit = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.grpSencondTran = New DevExpress.XtraEditors.GroupControl()
        Me.lblLendingRate2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtLendingRate2 = New DevExpress.XtraEditors.TextEdit()
        Me.lblEndDate2 = New DevExpress.XtraEditors.LabelControl()
        Me.dtEndDate2 = New DevExpress.XtraEditors.DateEdit()
        Me.lblStartDate2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblUnit2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtUnit2 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.dvpSaveCheck = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpEndDate = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpUnit = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dtSettleDate = New DevExpress.XtraEditors.DateEdit()
        CType(Me.dtStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtStartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtStartDate2.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtStartDate2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.grpFirstTran, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFirstTran.SuspendLayout()
        CType(Me.txtLendingRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtEndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.grpSencondTran, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSencondTran.SuspendLayout()
        CType(Me.txtLendingRate2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtEndDate2.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtEndDate2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUnit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpSaveCheck, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpEndDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtSettleDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dtStartDate
        '
        Me.dtStartDate.EditValue = Nothing
        Me.dtStartDate.Enabled = False
        Me.dtStartDate.Location = New System.Drawing.Point(120, 53)
        Me.dtStartDate.Name = "dtStartDate"
        Me.dtStartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtStartDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtStartDate.Size = New System.Drawing.Size(100, 20)
        Me.dtStartDate.TabIndex = 6
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpSaveCheck.SetValidationRule(Me.dtStartDate, ConditionValidationRule1)
        '
        'dtStartDate2
        '
        Me.dtStartDate2.EditValue = Nothing
        Me.dtStartDate2.Enabled = False
        Me.dtStartDate2.Location = New System.Drawing.Point(123, 53)
        Me.dtStartDate2.Name = "dtStartDate2"
        Me.dtStartDate2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtStartDate2.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtStartDate2.Size = New System.Drawing.Size(100, 20)
        Me.dtStartDate2.TabIndex = 19
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpSaveCheck.SetValidationRule(Me.dtStartDate2, ConditionValidationRule2)
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(132, Byte), Integer), CType(CType(195, Byte), Integer))
        Me.Panel1.Controls.Add(Me.LbTitle)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(784, 51)
        Me.Panel1.TabIndex = 55
        '
        'LbTitle
        '
        Me.LbTitle.AutoSize = True
        Me.LbTitle.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LbTitle.ForeColor = System.Drawing.Color.White
        Me.LbTitle.Location = New System.Drawing.Point(21, 13)
        Me.LbTitle.Name = "LbTitle"
        Me.LbTitle.Size = New System.Drawing.Size(56, 21)
        Me.LbTitle.TabIndex = 3
        Me.LbTitle.Text = "LbTitle"
        '
        'btnSave
        '
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSave.Location = New System.Drawing.Point(682, 286)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 56)
        Me.btnSave.TabIndex = 56
        Me.btnSave.Text = "btnSave"
        '
        'grpFirstTran
        '
        Me.grpFirstTran.Controls.Add(Me.dtSettleDate)
        Me.grpFirstTran.Controls.Add(Me.lblUnitMaximum)
        Me.grpFirstTran.Controls.Add(Me.lblRuleMaximum)
        Me.grpFirstTran.Controls.Add(Me.lblLendingRate)
        Me.grpFirstTran.Controls.Add(Me.txtLendingRate)
        Me.grpFirstTran.Controls.Add(Me.lblEndDate)
        Me.grpFirstTran.Controls.Add(Me.dtEndDate)
        Me.grpFirstTran.Controls.Add(Me.lblStartDate)
        Me.grpFirstTran.Controls.Add(Me.dtStartDate)
        Me.grpFirstTran.Controls.Add(Me.lblUnit)
        Me.grpFirstTran.Controls.Add(Me.txtUnit)
        Me.grpFirstTran.Dock = System.Windows.Forms.DockStyle.Left
        Me.grpFirstTran.Location = New System.Drawing.Point(2, 2)
        Me.grpFirstTran.Name = "grpFirstTran"
        Me.grpFirstTran.Size = New System.Drawing.Size(388, 227)
        Me.grpFirstTran.TabIndex = 57
        Me.grpFirstTran.Text = "First Transaction"
        '
        'lblUnitMaximum
        '
        Me.lblUnitMaximum.Location = New System.Drawing.Point(415, 124)
        Me.lblUnitMaximum.Name = "lblUnitMaximum"
        Me.lblUnitMaximum.Size = New System.Drawing.Size(4, 13)
        Me.lblUnitMaximum.TabIndex = 18
        Me.lblUnitMaximum.Text = "-"
        Me.lblUnitMaximum.Visible = False
        '
        'lblRuleMaximum
        '
        Me.lblRuleMaximum.Location = New System.Drawing.Point(415, 109)
        Me.lblRuleMaximum.Name = "lblRuleMaximum"
        Me.lblRuleMaximum.Size = New System.Drawing.Size(72, 13)
        Me.lblRuleMaximum.TabIndex = 17
        Me.lblRuleMaximum.Text = "Rule Maximum:"
        Me.lblRuleMaximum.Visible = False
        '
        'lblLendingRate
        '
        Me.lblLendingRate.Location = New System.Drawing.Point(8, 144)
        Me.lblLendingRate.Name = "lblLendingRate"
        Me.lblLendingRate.Size = New System.Drawing.Size(70, 13)
        Me.lblLendingRate.TabIndex = 16
        Me.lblLendingRate.Text = "lblLendingRate"
        '
        'txtLendingRate
        '
        Me.txtLendingRate.EditValue = ""
        Me.txtLendingRate.Location = New System.Drawing.Point(120, 141)
        Me.txtLendingRate.Name = "txtLendingRate"
        Me.txtLendingRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtLendingRate.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 15.0!)
        Me.txtLendingRate.Properties.Appearance.Options.UseBackColor = True
        Me.txtLendingRate.Properties.Appearance.Options.UseFont = True
        Me.txtLendingRate.Properties.Appearance.Options.UseTextOptions = True
        Me.txtLendingRate.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtLendingRate.Properties.Mask.EditMask = "p"
        Me.txtLendingRate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtLendingRate.Size = New System.Drawing.Size(250, 30)
        Me.txtLendingRate.TabIndex = 9
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpSaveCheck.SetValidationRule(Me.txtLendingRate, ConditionValidationRule3)
        '
        'lblEndDate
        '
        Me.lblEndDate.Location = New System.Drawing.Point(8, 82)
        Me.lblEndDate.Name = "lblEndDate"
        Me.lblEndDate.Size = New System.Drawing.Size(51, 13)
        Me.lblEndDate.TabIndex = 12
        Me.lblEndDate.Text = "lblEndDate"
        '
        'dtEndDate
        '
        Me.dtEndDate.EditValue = Nothing
        Me.dtEndDate.Location = New System.Drawing.Point(120, 79)
        Me.dtEndDate.Name = "dtEndDate"
        Me.dtEndDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtEndDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtEndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtEndDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtEndDate.Size = New System.Drawing.Size(100, 20)
        Me.dtEndDate.TabIndex = 7
        CompareAgainstControlValidationRule1.CompareControlOperator = DevExpress.XtraEditors.DXErrorProvider.CompareControlOperator.GreaterOrEqual
        CompareAgainstControlValidationRule1.Control = Me.dtStartDate
        CompareAgainstControlValidationRule1.ErrorText = "End Date must Greater or Equal to Start Date"
        Me.dvpEndDate.SetValidationRule(Me.dtEndDate, CompareAgainstControlValidationRule1)
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpSaveCheck.SetValidationRule(Me.dtEndDate, ConditionValidationRule4)
        '
        'lblStartDate
        '
        Me.lblStartDate.Location = New System.Drawing.Point(8, 56)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.Size = New System.Drawing.Size(57, 13)
        Me.lblStartDate.TabIndex = 10
        Me.lblStartDate.Text = "lblStartDate"
        '
        'lblUnit
        '
        Me.lblUnit.Location = New System.Drawing.Point(8, 108)
        Me.lblUnit.Name = "lblUnit"
        Me.lblUnit.Size = New System.Drawing.Size(29, 13)
        Me.lblUnit.TabIndex = 8
        Me.lblUnit.Text = "lblUnit"
        '
        'txtUnit
        '
        Me.txtUnit.EditValue = ""
        Me.txtUnit.Location = New System.Drawing.Point(120, 105)
        Me.txtUnit.Name = "txtUnit"
        Me.txtUnit.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtUnit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 15.0!)
        Me.txtUnit.Properties.Appearance.Options.UseBackColor = True
        Me.txtUnit.Properties.Appearance.Options.UseFont = True
        Me.txtUnit.Properties.Appearance.Options.UseTextOptions = True
        Me.txtUnit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtUnit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtUnit.Size = New System.Drawing.Size(250, 30)
        Me.txtUnit.TabIndex = 8
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpSaveCheck.SetValidationRule(Me.txtUnit, ConditionValidationRule5)
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.grpSencondTran)
        Me.PanelControl1.Controls.Add(Me.grpFirstTran)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 51)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(784, 231)
        Me.PanelControl1.TabIndex = 58
        '
        'grpSencondTran
        '
        Me.grpSencondTran.Controls.Add(Me.lblLendingRate2)
        Me.grpSencondTran.Controls.Add(Me.txtLendingRate2)
        Me.grpSencondTran.Controls.Add(Me.lblEndDate2)
        Me.grpSencondTran.Controls.Add(Me.dtEndDate2)
        Me.grpSencondTran.Controls.Add(Me.lblStartDate2)
        Me.grpSencondTran.Controls.Add(Me.dtStartDate2)
        Me.grpSencondTran.Controls.Add(Me.lblUnit2)
        Me.grpSencondTran.Controls.Add(Me.txtUnit2)
        Me.grpSencondTran.Controls.Add(Me.LabelControl1)
        Me.grpSencondTran.Controls.Add(Me.LabelControl2)
        Me.grpSencondTran.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpSencondTran.Location = New System.Drawing.Point(390, 2)
        Me.grpSencondTran.Name = "grpSencondTran"
        Me.grpSencondTran.Size = New System.Drawing.Size(392, 227)
        Me.grpSencondTran.TabIndex = 58
        Me.grpSencondTran.Text = "Second Transaction"
        '
        'lblLendingRate2
        '
        Me.lblLendingRate2.Location = New System.Drawing.Point(15, 144)
        Me.lblLendingRate2.Name = "lblLendingRate2"
        Me.lblLendingRate2.Size = New System.Drawing.Size(76, 13)
        Me.lblLendingRate2.TabIndex = 26
        Me.lblLendingRate2.Text = "lblLendingRate2"
        '
        'txtLendingRate2
        '
        Me.txtLendingRate2.EditValue = ""
        Me.txtLendingRate2.Location = New System.Drawing.Point(123, 141)
        Me.txtLendingRate2.Name = "txtLendingRate2"
        Me.txtLendingRate2.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtLendingRate2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 15.0!)
        Me.txtLendingRate2.Properties.Appearance.Options.UseBackColor = True
        Me.txtLendingRate2.Properties.Appearance.Options.UseFont = True
        Me.txtLendingRate2.Properties.Appearance.Options.UseTextOptions = True
        Me.txtLendingRate2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtLendingRate2.Properties.Mask.EditMask = "p"
        Me.txtLendingRate2.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtLendingRate2.Size = New System.Drawing.Size(250, 30)
        Me.txtLendingRate2.TabIndex = 23
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpSaveCheck.SetValidationRule(Me.txtLendingRate2, ConditionValidationRule6)
        '
        'lblEndDate2
        '
        Me.lblEndDate2.Location = New System.Drawing.Point(15, 82)
        Me.lblEndDate2.Name = "lblEndDate2"
        Me.lblEndDate2.Size = New System.Drawing.Size(57, 13)
        Me.lblEndDate2.TabIndex = 25
        Me.lblEndDate2.Text = "lblEndDate2"
        '
        'dtEndDate2
        '
        Me.dtEndDate2.EditValue = Nothing
        Me.dtEndDate2.Location = New System.Drawing.Point(123, 79)
        Me.dtEndDate2.Name = "dtEndDate2"
        Me.dtEndDate2.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtEndDate2.Properties.Appearance.Options.UseBackColor = True
        Me.dtEndDate2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtEndDate2.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtEndDate2.Size = New System.Drawing.Size(100, 20)
        Me.dtEndDate2.TabIndex = 20
        CompareAgainstControlValidationRule2.CompareControlOperator = DevExpress.XtraEditors.DXErrorProvider.CompareControlOperator.GreaterOrEqual
        CompareAgainstControlValidationRule2.Control = Me.dtStartDate2
        CompareAgainstControlValidationRule2.ErrorText = "End Date must Greater or Equal to Start Date"
        Me.dvpEndDate.SetValidationRule(Me.dtEndDate2, CompareAgainstControlValidationRule2)
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.dvpSaveCheck.SetValidationRule(Me.dtEndDate2, ConditionValidationRule7)
        '
        'lblStartDate2
        '
        Me.lblStartDate2.Location = New System.Drawing.Point(15, 56)
        Me.lblStartDate2.Name = "lblStartDate2"
        Me.lblStartDate2.Size = New System.Drawing.Size(63, 13)
        Me.lblStartDate2.TabIndex = 24
        Me.lblStartDate2.Text = "lblStartDate2"
        '
        'lblUnit2
        '
        Me.lblUnit2.Location = New System.Drawing.Point(15, 108)
        Me.lblUnit2.Name = "lblUnit2"
        Me.lblUnit2.Size = New System.Drawing.Size(35, 13)
        Me.lblUnit2.TabIndex = 21
        Me.lblUnit2.Text = "lblUnit2"
        '
        'txtUnit2
        '
        Me.txtUnit2.EditValue = ""
        Me.txtUnit2.Location = New System.Drawing.Point(123, 105)
        Me.txtUnit2.Name = "txtUnit2"
        Me.txtUnit2.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtUnit2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 15.0!)
        Me.txtUnit2.Properties.Appearance.Options.UseBackColor = True
        Me.txtUnit2.Properties.Appearance.Options.UseFont = True
        Me.txtUnit2.Properties.Appearance.Options.UseTextOptions = True
        Me.txtUnit2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtUnit2.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtUnit2.Size = New System.Drawing.Size(250, 30)
        Me.txtUnit2.TabIndex = 22
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        Me.dvpSaveCheck.SetValidationRule(Me.txtUnit2, ConditionValidationRule8)
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(415, 124)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(4, 13)
        Me.LabelControl1.TabIndex = 18
        Me.LabelControl1.Text = "-"
        Me.LabelControl1.Visible = False
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(415, 109)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(72, 13)
        Me.LabelControl2.TabIndex = 17
        Me.LabelControl2.Text = "Rule Maximum:"
        Me.LabelControl2.Visible = False
        '
        'dvpSaveCheck
        '
        Me.dvpSaveCheck.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'dvpEndDate
        '
        Me.dvpEndDate.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'dvpUnit
        '
        Me.dvpUnit.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'dtSettleDate
        '
        Me.dtSettleDate.EditValue = Nothing
        Me.dtSettleDate.Location = New System.Drawing.Point(206, 193)
        Me.dtSettleDate.Name = "dtSettleDate"
        Me.dtSettleDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtSettleDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtSettleDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtSettleDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtSettleDate.Size = New System.Drawing.Size(100, 20)
        Me.dtSettleDate.TabIndex = 19
        CompareAgainstControlValidationRule3.CompareControlOperator = DevExpress.XtraEditors.DXErrorProvider.CompareControlOperator.GreaterOrEqual
        CompareAgainstControlValidationRule3.Control = Me.dtStartDate
        CompareAgainstControlValidationRule3.ErrorText = "End Date must Greater or Equal to Start Date"
        Me.dvpEndDate.SetValidationRule(Me.dtSettleDate, CompareAgainstControlValidationRule3)
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = "This value is not valid"
        Me.dvpSaveCheck.SetValidationRule(Me.dtSettleDate, ConditionValidationRule9)
        '
        'FormSBLSplitTransaction
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 345)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FormSBLSplitTransaction"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SBL - Split Transaction"
        CType(Me.dtStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtStartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtStartDate2.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtStartDate2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.grpFirstTran, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFirstTran.ResumeLayout(False)
        Me.grpFirstTran.PerformLayout()
        CType(Me.txtLendingRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtEndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.grpSencondTran, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSencondTran.ResumeLayout(False)
        Me.grpSencondTran.PerformLayout()
        CType(Me.txtLendingRate2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtEndDate2.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtEndDate2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUnit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpSaveCheck, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpEndDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtSettleDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LbTitle As System.Windows.Forms.Label
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grpFirstTran As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblUnitMaximum As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRuleMaximum As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblLendingRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtLendingRate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblEndDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtEndDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblStartDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtStartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblUnit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtUnit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents grpSencondTran As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblLendingRate2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtLendingRate2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblEndDate2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtEndDate2 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblStartDate2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtStartDate2 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblUnit2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtUnit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dvpSaveCheck As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents dvpEndDate As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents dvpUnit As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents dtSettleDate As DevExpress.XtraEditors.DateEdit
End Class
