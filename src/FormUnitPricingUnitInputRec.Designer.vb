<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormUnitPricingUnitInputRec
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormUnitPricingUnitInputRec))
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule8 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule9 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule10 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule11 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule12 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule13 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule14 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.pFooter = New DevExpress.XtraEditors.PanelControl()
        Me.MemoEdit1 = New DevExpress.XtraEditors.MemoEdit()
        Me.BtnOk = New DevExpress.XtraEditors.SimpleButton()
        Me.dvpUPInput = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.DateEditValueDate = New DevExpress.XtraEditors.DateEdit()
        Me.cmbFund = New FendarenControls.FendarenLookUpEdit()
        Me.CalcEditUnitsBonus = New DevExpress.XtraEditors.CalcEdit()
        Me.CalcEditUnitsRedeem = New DevExpress.XtraEditors.CalcEdit()
        Me.CalcEditUnitsReInvest = New DevExpress.XtraEditors.CalcEdit()
        Me.CalcEditUnitsCreated = New DevExpress.XtraEditors.CalcEdit()
        Me.CalcEditDollarReInvest = New DevExpress.XtraEditors.CalcEdit()
        Me.CalcEditDollarCreated = New DevExpress.XtraEditors.CalcEdit()
        Me.CalcEditDollarBonus = New DevExpress.XtraEditors.CalcEdit()
        Me.CalcEditDollarRedeem = New DevExpress.XtraEditors.CalcEdit()
        Me.CalcEqualCreditUnit = New DevExpress.XtraEditors.CalcEdit()
        Me.CalcContRedeemUnit = New DevExpress.XtraEditors.CalcEdit()
        Me.CheckSplit = New DevExpress.XtraEditors.CheckEdit()
        Me.LblValueDate = New System.Windows.Forms.Label()
        Me.LblFundCode = New System.Windows.Forms.Label()
        Me.GrpControlUnits = New DevExpress.XtraEditors.GroupControl()
        Me.LblContRedeemUnit = New System.Windows.Forms.Label()
        Me.LblEqualCreditUnit = New System.Windows.Forms.Label()
        Me.LblUnitsBonus = New System.Windows.Forms.Label()
        Me.LblUnitsRedeem = New System.Windows.Forms.Label()
        Me.LblUnitsReInvest = New System.Windows.Forms.Label()
        Me.LblUnitsCreated = New System.Windows.Forms.Label()
        Me.grpUPTDetails = New DevExpress.XtraEditors.GroupControl()
        Me.CheckRedeemUnitOnly = New DevExpress.XtraEditors.CheckEdit()
        Me.LblSettleDt = New System.Windows.Forms.Label()
        Me.LblPricingDate = New DevExpress.XtraEditors.LabelControl()
        Me.DateEditSettleDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblRemarks = New DevExpress.XtraEditors.LabelControl()
        Me.lblFundCodeDesc = New System.Windows.Forms.Label()
        Me.CheckUnitOnly = New DevExpress.XtraEditors.CheckEdit()
        Me.GrpControlDollar = New DevExpress.XtraEditors.GroupControl()
        Me.LblDollarBonus = New System.Windows.Forms.Label()
        Me.LblDollarRedeem = New System.Windows.Forms.Label()
        Me.LblDollarReInvest = New System.Windows.Forms.Label()
        Me.LblDollarCreated = New System.Windows.Forms.Label()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.CalcContRedeemAmt = New DevExpress.XtraEditors.CalcEdit()
        Me.LblContRedeemAmt = New System.Windows.Forms.Label()
        Me.CalcEqualCreditAmt = New DevExpress.XtraEditors.CalcEdit()
        Me.LblEqualCreditAmt = New System.Windows.Forms.Label()
        CType(Me.pFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pFooter.SuspendLayout()
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpUPInput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditValueDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFund.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcEditUnitsBonus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcEditUnitsRedeem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcEditUnitsReInvest.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcEditUnitsCreated.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcEditDollarReInvest.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcEditDollarCreated.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcEditDollarBonus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcEditDollarRedeem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcEqualCreditUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcContRedeemUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckSplit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpControlUnits, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpControlUnits.SuspendLayout()
        CType(Me.grpUPTDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpUPTDetails.SuspendLayout()
        CType(Me.CheckRedeemUnitOnly.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditSettleDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckUnitOnly.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpControlDollar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpControlDollar.SuspendLayout()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcContRedeemAmt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcEqualCreditAmt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pFooter
        '
        Me.pFooter.Controls.Add(Me.MemoEdit1)
        Me.pFooter.Controls.Add(Me.BtnOk)
        Me.pFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pFooter.Location = New System.Drawing.Point(0, 536)
        Me.pFooter.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pFooter.Name = "pFooter"
        Me.pFooter.Size = New System.Drawing.Size(781, 74)
        Me.pFooter.TabIndex = 27
        '
        'MemoEdit1
        '
        Me.MemoEdit1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MemoEdit1.Location = New System.Drawing.Point(2, 2)
        Me.MemoEdit1.Name = "MemoEdit1"
        Me.MemoEdit1.Size = New System.Drawing.Size(660, 70)
        Me.MemoEdit1.TabIndex = 11
        '
        'BtnOk
        '
        Me.BtnOk.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnOk.ImageOptions.Image = CType(resources.GetObject("BtnOk.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnOk.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnOk.Location = New System.Drawing.Point(662, 2)
        Me.BtnOk.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(117, 70)
        Me.BtnOk.TabIndex = 10
        Me.BtnOk.Text = "BtnOk"
        '
        'dvpUPInput
        '
        Me.dvpUPInput.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'DateEditValueDate
        '
        Me.DateEditValueDate.EditValue = Nothing
        Me.DateEditValueDate.Location = New System.Drawing.Point(178, 44)
        Me.DateEditValueDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DateEditValueDate.Name = "DateEditValueDate"
        Me.DateEditValueDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DateEditValueDate.Properties.Appearance.Options.UseBackColor = True
        Me.DateEditValueDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEditValueDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEditValueDate.Size = New System.Drawing.Size(175, 22)
        Me.DateEditValueDate.TabIndex = 0
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpUPInput.SetValidationRule(Me.DateEditValueDate, ConditionValidationRule1)
        '
        'cmbFund
        '
        Me.cmbFund.Location = New System.Drawing.Point(178, 76)
        Me.cmbFund.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbFund.Name = "cmbFund"
        Me.cmbFund.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFund.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFund.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFund.Properties.DropDownRows = 8
        Me.cmbFund.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFund.Properties.HotTrackItems = False
        Me.cmbFund.Properties.NullText = ""
        Me.cmbFund.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbFund.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFund.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFund.Size = New System.Drawing.Size(175, 22)
        Me.cmbFund.TabIndex = 1
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpUPInput.SetValidationRule(Me.cmbFund, ConditionValidationRule2)
        '
        'CalcEditUnitsBonus
        '
        Me.CalcEditUnitsBonus.Location = New System.Drawing.Point(157, 138)
        Me.CalcEditUnitsBonus.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcEditUnitsBonus.Name = "CalcEditUnitsBonus"
        Me.CalcEditUnitsBonus.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcEditUnitsBonus.Properties.Appearance.Options.UseBackColor = True
        Me.CalcEditUnitsBonus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcEditUnitsBonus.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcEditUnitsBonus.Properties.EditFormat.FormatString = "#,##0.00;(#,##0.00);0"
        Me.CalcEditUnitsBonus.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcEditUnitsBonus.Size = New System.Drawing.Size(146, 22)
        Me.CalcEditUnitsBonus.TabIndex = 5
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpUPInput.SetValidationRule(Me.CalcEditUnitsBonus, ConditionValidationRule3)
        '
        'CalcEditUnitsRedeem
        '
        Me.CalcEditUnitsRedeem.Location = New System.Drawing.Point(157, 106)
        Me.CalcEditUnitsRedeem.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcEditUnitsRedeem.Name = "CalcEditUnitsRedeem"
        Me.CalcEditUnitsRedeem.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcEditUnitsRedeem.Properties.Appearance.Options.UseBackColor = True
        Me.CalcEditUnitsRedeem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcEditUnitsRedeem.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcEditUnitsRedeem.Properties.EditFormat.FormatString = "#,##0.00;(#,##0.00);0"
        Me.CalcEditUnitsRedeem.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcEditUnitsRedeem.Size = New System.Drawing.Size(146, 22)
        Me.CalcEditUnitsRedeem.TabIndex = 4
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpUPInput.SetValidationRule(Me.CalcEditUnitsRedeem, ConditionValidationRule4)
        '
        'CalcEditUnitsReInvest
        '
        Me.CalcEditUnitsReInvest.Location = New System.Drawing.Point(157, 74)
        Me.CalcEditUnitsReInvest.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcEditUnitsReInvest.Name = "CalcEditUnitsReInvest"
        Me.CalcEditUnitsReInvest.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcEditUnitsReInvest.Properties.Appearance.Options.UseBackColor = True
        Me.CalcEditUnitsReInvest.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcEditUnitsReInvest.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcEditUnitsReInvest.Properties.EditFormat.FormatString = "#,##0.00;(#,##0.00);0"
        Me.CalcEditUnitsReInvest.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcEditUnitsReInvest.Size = New System.Drawing.Size(146, 22)
        Me.CalcEditUnitsReInvest.TabIndex = 3
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpUPInput.SetValidationRule(Me.CalcEditUnitsReInvest, ConditionValidationRule5)
        '
        'CalcEditUnitsCreated
        '
        Me.CalcEditUnitsCreated.Location = New System.Drawing.Point(157, 42)
        Me.CalcEditUnitsCreated.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcEditUnitsCreated.Name = "CalcEditUnitsCreated"
        Me.CalcEditUnitsCreated.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcEditUnitsCreated.Properties.Appearance.Options.UseBackColor = True
        Me.CalcEditUnitsCreated.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcEditUnitsCreated.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcEditUnitsCreated.Properties.Mask.BeepOnError = True
        Me.CalcEditUnitsCreated.Size = New System.Drawing.Size(146, 22)
        Me.CalcEditUnitsCreated.TabIndex = 2
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpUPInput.SetValidationRule(Me.CalcEditUnitsCreated, ConditionValidationRule6)
        '
        'CalcEditDollarReInvest
        '
        Me.CalcEditDollarReInvest.Location = New System.Drawing.Point(159, 74)
        Me.CalcEditDollarReInvest.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcEditDollarReInvest.Name = "CalcEditDollarReInvest"
        Me.CalcEditDollarReInvest.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcEditDollarReInvest.Properties.Appearance.Options.UseBackColor = True
        Me.CalcEditDollarReInvest.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcEditDollarReInvest.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0"
        Me.CalcEditDollarReInvest.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcEditDollarReInvest.Properties.EditFormat.FormatString = "#,##0.00;(#,##0.00);0"
        Me.CalcEditDollarReInvest.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcEditDollarReInvest.Properties.Mask.EditMask = "n2"
        Me.CalcEditDollarReInvest.Size = New System.Drawing.Size(146, 22)
        Me.CalcEditDollarReInvest.TabIndex = 7
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.dvpUPInput.SetValidationRule(Me.CalcEditDollarReInvest, ConditionValidationRule7)
        '
        'CalcEditDollarCreated
        '
        Me.CalcEditDollarCreated.Location = New System.Drawing.Point(159, 42)
        Me.CalcEditDollarCreated.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcEditDollarCreated.Name = "CalcEditDollarCreated"
        Me.CalcEditDollarCreated.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcEditDollarCreated.Properties.Appearance.Options.UseBackColor = True
        Me.CalcEditDollarCreated.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcEditDollarCreated.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0"
        Me.CalcEditDollarCreated.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcEditDollarCreated.Properties.EditFormat.FormatString = "#,##0.00;(#,##0.00);0"
        Me.CalcEditDollarCreated.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcEditDollarCreated.Properties.Mask.EditMask = "n2"
        Me.CalcEditDollarCreated.Size = New System.Drawing.Size(146, 22)
        Me.CalcEditDollarCreated.TabIndex = 6
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        Me.dvpUPInput.SetValidationRule(Me.CalcEditDollarCreated, ConditionValidationRule8)
        '
        'CalcEditDollarBonus
        '
        Me.CalcEditDollarBonus.Location = New System.Drawing.Point(159, 138)
        Me.CalcEditDollarBonus.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcEditDollarBonus.Name = "CalcEditDollarBonus"
        Me.CalcEditDollarBonus.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcEditDollarBonus.Properties.Appearance.Options.UseBackColor = True
        Me.CalcEditDollarBonus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcEditDollarBonus.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0"
        Me.CalcEditDollarBonus.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcEditDollarBonus.Properties.EditFormat.FormatString = "#,##0.00;(#,##0.00);0"
        Me.CalcEditDollarBonus.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcEditDollarBonus.Properties.Mask.EditMask = "n2"
        Me.CalcEditDollarBonus.Size = New System.Drawing.Size(146, 22)
        Me.CalcEditDollarBonus.TabIndex = 9
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = "This value is not valid"
        Me.dvpUPInput.SetValidationRule(Me.CalcEditDollarBonus, ConditionValidationRule9)
        '
        'CalcEditDollarRedeem
        '
        Me.CalcEditDollarRedeem.Location = New System.Drawing.Point(159, 106)
        Me.CalcEditDollarRedeem.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcEditDollarRedeem.Name = "CalcEditDollarRedeem"
        Me.CalcEditDollarRedeem.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcEditDollarRedeem.Properties.Appearance.Options.UseBackColor = True
        Me.CalcEditDollarRedeem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcEditDollarRedeem.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0"
        Me.CalcEditDollarRedeem.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcEditDollarRedeem.Properties.EditFormat.FormatString = "#,##0.00;(#,##0.00);0"
        Me.CalcEditDollarRedeem.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcEditDollarRedeem.Properties.Mask.EditMask = "n2"
        Me.CalcEditDollarRedeem.Size = New System.Drawing.Size(146, 22)
        Me.CalcEditDollarRedeem.TabIndex = 8
        ConditionValidationRule10.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule10.ErrorText = "This value is not valid"
        Me.dvpUPInput.SetValidationRule(Me.CalcEditDollarRedeem, ConditionValidationRule10)
        '
        'CalcEqualCreditUnit
        '
        Me.CalcEqualCreditUnit.Location = New System.Drawing.Point(157, 169)
        Me.CalcEqualCreditUnit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcEqualCreditUnit.Name = "CalcEqualCreditUnit"
        Me.CalcEqualCreditUnit.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcEqualCreditUnit.Properties.Appearance.Options.UseBackColor = True
        Me.CalcEqualCreditUnit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcEqualCreditUnit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcEqualCreditUnit.Properties.EditFormat.FormatString = "#,##0.00;(#,##0.00);0"
        Me.CalcEqualCreditUnit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcEqualCreditUnit.Size = New System.Drawing.Size(146, 22)
        Me.CalcEqualCreditUnit.TabIndex = 32
        ConditionValidationRule11.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule11.ErrorText = "This value is not valid"
        Me.dvpUPInput.SetValidationRule(Me.CalcEqualCreditUnit, ConditionValidationRule11)
        '
        'CalcContRedeemUnit
        '
        Me.CalcContRedeemUnit.Location = New System.Drawing.Point(157, 197)
        Me.CalcContRedeemUnit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcContRedeemUnit.Name = "CalcContRedeemUnit"
        Me.CalcContRedeemUnit.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcContRedeemUnit.Properties.Appearance.Options.UseBackColor = True
        Me.CalcContRedeemUnit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcContRedeemUnit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcContRedeemUnit.Properties.EditFormat.FormatString = "#,##0.00;(#,##0.00);0"
        Me.CalcContRedeemUnit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcContRedeemUnit.Size = New System.Drawing.Size(146, 22)
        Me.CalcContRedeemUnit.TabIndex = 34
        ConditionValidationRule12.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule12.ErrorText = "This value is not valid"
        Me.dvpUPInput.SetValidationRule(Me.CalcContRedeemUnit, ConditionValidationRule12)
        '
        'CheckSplit
        '
        Me.CheckSplit.Location = New System.Drawing.Point(155, 223)
        Me.CheckSplit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckSplit.Name = "CheckSplit"
        Me.CheckSplit.Properties.Caption = "CheckSplit"
        Me.CheckSplit.Size = New System.Drawing.Size(87, 21)
        Me.CheckSplit.TabIndex = 31
        '
        'LblValueDate
        '
        Me.LblValueDate.AutoSize = True
        Me.LblValueDate.Location = New System.Drawing.Point(30, 48)
        Me.LblValueDate.Name = "LblValueDate"
        Me.LblValueDate.Size = New System.Drawing.Size(86, 17)
        Me.LblValueDate.TabIndex = 20
        Me.LblValueDate.Text = "LblValueDate"
        '
        'LblFundCode
        '
        Me.LblFundCode.AutoSize = True
        Me.LblFundCode.Location = New System.Drawing.Point(30, 80)
        Me.LblFundCode.Name = "LblFundCode"
        Me.LblFundCode.Size = New System.Drawing.Size(88, 17)
        Me.LblFundCode.TabIndex = 21
        Me.LblFundCode.Text = "LblFundCode"
        '
        'GrpControlUnits
        '
        Me.GrpControlUnits.Controls.Add(Me.CalcContRedeemUnit)
        Me.GrpControlUnits.Controls.Add(Me.LblContRedeemUnit)
        Me.GrpControlUnits.Controls.Add(Me.CalcEqualCreditUnit)
        Me.GrpControlUnits.Controls.Add(Me.LblEqualCreditUnit)
        Me.GrpControlUnits.Controls.Add(Me.CheckSplit)
        Me.GrpControlUnits.Controls.Add(Me.CalcEditUnitsBonus)
        Me.GrpControlUnits.Controls.Add(Me.CalcEditUnitsRedeem)
        Me.GrpControlUnits.Controls.Add(Me.CalcEditUnitsReInvest)
        Me.GrpControlUnits.Controls.Add(Me.CalcEditUnitsCreated)
        Me.GrpControlUnits.Controls.Add(Me.LblUnitsBonus)
        Me.GrpControlUnits.Controls.Add(Me.LblUnitsRedeem)
        Me.GrpControlUnits.Controls.Add(Me.LblUnitsReInvest)
        Me.GrpControlUnits.Controls.Add(Me.LblUnitsCreated)
        Me.GrpControlUnits.Location = New System.Drawing.Point(21, 112)
        Me.GrpControlUnits.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GrpControlUnits.Name = "GrpControlUnits"
        Me.GrpControlUnits.Size = New System.Drawing.Size(370, 250)
        Me.GrpControlUnits.TabIndex = 46
        Me.GrpControlUnits.Text = "GrpControlUnits"
        '
        'LblContRedeemUnit
        '
        Me.LblContRedeemUnit.AutoSize = True
        Me.LblContRedeemUnit.Location = New System.Drawing.Point(9, 201)
        Me.LblContRedeemUnit.Name = "LblContRedeemUnit"
        Me.LblContRedeemUnit.Size = New System.Drawing.Size(129, 17)
        Me.LblContRedeemUnit.TabIndex = 35
        Me.LblContRedeemUnit.Text = "LblContRedeemUnit"
        '
        'LblEqualCreditUnit
        '
        Me.LblEqualCreditUnit.AutoSize = True
        Me.LblEqualCreditUnit.Location = New System.Drawing.Point(9, 173)
        Me.LblEqualCreditUnit.Name = "LblEqualCreditUnit"
        Me.LblEqualCreditUnit.Size = New System.Drawing.Size(118, 17)
        Me.LblEqualCreditUnit.TabIndex = 33
        Me.LblEqualCreditUnit.Text = "LblEqualCreditUnit"
        '
        'LblUnitsBonus
        '
        Me.LblUnitsBonus.AutoSize = True
        Me.LblUnitsBonus.Location = New System.Drawing.Point(9, 142)
        Me.LblUnitsBonus.Name = "LblUnitsBonus"
        Me.LblUnitsBonus.Size = New System.Drawing.Size(93, 17)
        Me.LblUnitsBonus.TabIndex = 29
        Me.LblUnitsBonus.Text = "LblUnitsBonus"
        '
        'LblUnitsRedeem
        '
        Me.LblUnitsRedeem.AutoSize = True
        Me.LblUnitsRedeem.Location = New System.Drawing.Point(9, 110)
        Me.LblUnitsRedeem.Name = "LblUnitsRedeem"
        Me.LblUnitsRedeem.Size = New System.Drawing.Size(105, 17)
        Me.LblUnitsRedeem.TabIndex = 28
        Me.LblUnitsRedeem.Text = "LblUnitsRedeem"
        '
        'LblUnitsReInvest
        '
        Me.LblUnitsReInvest.AutoSize = True
        Me.LblUnitsReInvest.Location = New System.Drawing.Point(9, 78)
        Me.LblUnitsReInvest.Name = "LblUnitsReInvest"
        Me.LblUnitsReInvest.Size = New System.Drawing.Size(109, 17)
        Me.LblUnitsReInvest.TabIndex = 27
        Me.LblUnitsReInvest.Text = "LblUnitsReInvest"
        '
        'LblUnitsCreated
        '
        Me.LblUnitsCreated.AutoSize = True
        Me.LblUnitsCreated.Location = New System.Drawing.Point(9, 46)
        Me.LblUnitsCreated.Name = "LblUnitsCreated"
        Me.LblUnitsCreated.Size = New System.Drawing.Size(103, 17)
        Me.LblUnitsCreated.TabIndex = 30
        Me.LblUnitsCreated.Text = "LblUnitsCreated"
        '
        'grpUPTDetails
        '
        Me.grpUPTDetails.Controls.Add(Me.CheckRedeemUnitOnly)
        Me.grpUPTDetails.Controls.Add(Me.LblSettleDt)
        Me.grpUPTDetails.Controls.Add(Me.LblPricingDate)
        Me.grpUPTDetails.Controls.Add(Me.DateEditSettleDate)
        Me.grpUPTDetails.Controls.Add(Me.lblRemarks)
        Me.grpUPTDetails.Controls.Add(Me.lblFundCodeDesc)
        Me.grpUPTDetails.Controls.Add(Me.CheckUnitOnly)
        Me.grpUPTDetails.Controls.Add(Me.GrpControlDollar)
        Me.grpUPTDetails.Controls.Add(Me.GrpControlUnits)
        Me.grpUPTDetails.Controls.Add(Me.cmbFund)
        Me.grpUPTDetails.Controls.Add(Me.DateEditValueDate)
        Me.grpUPTDetails.Controls.Add(Me.LblFundCode)
        Me.grpUPTDetails.Controls.Add(Me.LblValueDate)
        Me.grpUPTDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpUPTDetails.Location = New System.Drawing.Point(0, 62)
        Me.grpUPTDetails.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpUPTDetails.Name = "grpUPTDetails"
        Me.grpUPTDetails.Size = New System.Drawing.Size(781, 474)
        Me.grpUPTDetails.TabIndex = 2
        Me.grpUPTDetails.Text = "grpUPTDetails"
        '
        'CheckRedeemUnitOnly
        '
        Me.CheckRedeemUnitOnly.Location = New System.Drawing.Point(176, 399)
        Me.CheckRedeemUnitOnly.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckRedeemUnitOnly.Name = "CheckRedeemUnitOnly"
        Me.CheckRedeemUnitOnly.Properties.Caption = "CheckRedeemUnitOnly"
        Me.CheckRedeemUnitOnly.Size = New System.Drawing.Size(197, 21)
        Me.CheckRedeemUnitOnly.TabIndex = 55
        '
        'LblSettleDt
        '
        Me.LblSettleDt.AutoSize = True
        Me.LblSettleDt.Location = New System.Drawing.Point(418, 47)
        Me.LblSettleDt.Name = "LblSettleDt"
        Me.LblSettleDt.Size = New System.Drawing.Size(74, 17)
        Me.LblSettleDt.TabIndex = 54
        Me.LblSettleDt.Text = "LblSettleDt"
        '
        'LblPricingDate
        '
        Me.LblPricingDate.Location = New System.Drawing.Point(373, 50)
        Me.LblPricingDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblPricingDate.Name = "LblPricingDate"
        Me.LblPricingDate.Size = New System.Drawing.Size(0, 16)
        Me.LblPricingDate.TabIndex = 53
        '
        'DateEditSettleDate
        '
        Me.DateEditSettleDate.EditValue = Nothing
        Me.DateEditSettleDate.Location = New System.Drawing.Point(567, 45)
        Me.DateEditSettleDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DateEditSettleDate.Name = "DateEditSettleDate"
        Me.DateEditSettleDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DateEditSettleDate.Properties.Appearance.Options.UseBackColor = True
        Me.DateEditSettleDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEditSettleDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEditSettleDate.Size = New System.Drawing.Size(146, 22)
        Me.DateEditSettleDate.TabIndex = 52
        '
        'lblRemarks
        '
        Me.lblRemarks.Appearance.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Italic)
        Me.lblRemarks.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblRemarks.Appearance.Options.UseFont = True
        Me.lblRemarks.Appearance.Options.UseForeColor = True
        Me.lblRemarks.Location = New System.Drawing.Point(21, 421)
        Me.lblRemarks.Name = "lblRemarks"
        Me.lblRemarks.Size = New System.Drawing.Size(65, 16)
        Me.lblRemarks.TabIndex = 51
        Me.lblRemarks.Text = "lblRemarks"
        '
        'lblFundCodeDesc
        '
        Me.lblFundCodeDesc.AutoSize = True
        Me.lblFundCodeDesc.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblFundCodeDesc.ForeColor = System.Drawing.Color.Blue
        Me.lblFundCodeDesc.Location = New System.Drawing.Point(509, 77)
        Me.lblFundCodeDesc.Name = "lblFundCodeDesc"
        Me.lblFundCodeDesc.Size = New System.Drawing.Size(158, 21)
        Me.lblFundCodeDesc.TabIndex = 50
        Me.lblFundCodeDesc.Text = "lblFundCodeDesc"
        '
        'CheckUnitOnly
        '
        Me.CheckUnitOnly.Location = New System.Drawing.Point(176, 370)
        Me.CheckUnitOnly.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckUnitOnly.Name = "CheckUnitOnly"
        Me.CheckUnitOnly.Properties.Caption = "CheckUnitOnly"
        Me.CheckUnitOnly.Size = New System.Drawing.Size(197, 21)
        Me.CheckUnitOnly.TabIndex = 48
        '
        'GrpControlDollar
        '
        Me.GrpControlDollar.Controls.Add(Me.CalcContRedeemAmt)
        Me.GrpControlDollar.Controls.Add(Me.LblContRedeemAmt)
        Me.GrpControlDollar.Controls.Add(Me.CalcEqualCreditAmt)
        Me.GrpControlDollar.Controls.Add(Me.LblEqualCreditAmt)
        Me.GrpControlDollar.Controls.Add(Me.CalcEditDollarBonus)
        Me.GrpControlDollar.Controls.Add(Me.CalcEditDollarRedeem)
        Me.GrpControlDollar.Controls.Add(Me.LblDollarBonus)
        Me.GrpControlDollar.Controls.Add(Me.LblDollarRedeem)
        Me.GrpControlDollar.Controls.Add(Me.CalcEditDollarReInvest)
        Me.GrpControlDollar.Controls.Add(Me.CalcEditDollarCreated)
        Me.GrpControlDollar.Controls.Add(Me.LblDollarReInvest)
        Me.GrpControlDollar.Controls.Add(Me.LblDollarCreated)
        Me.GrpControlDollar.Location = New System.Drawing.Point(408, 112)
        Me.GrpControlDollar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GrpControlDollar.Name = "GrpControlDollar"
        Me.GrpControlDollar.Size = New System.Drawing.Size(361, 250)
        Me.GrpControlDollar.TabIndex = 47
        Me.GrpControlDollar.Text = "GrpControlDollar"
        '
        'LblDollarBonus
        '
        Me.LblDollarBonus.AutoSize = True
        Me.LblDollarBonus.Location = New System.Drawing.Point(10, 142)
        Me.LblDollarBonus.Name = "LblDollarBonus"
        Me.LblDollarBonus.Size = New System.Drawing.Size(97, 17)
        Me.LblDollarBonus.TabIndex = 49
        Me.LblDollarBonus.Text = "LblDollarBonus"
        '
        'LblDollarRedeem
        '
        Me.LblDollarRedeem.AutoSize = True
        Me.LblDollarRedeem.Location = New System.Drawing.Point(10, 110)
        Me.LblDollarRedeem.Name = "LblDollarRedeem"
        Me.LblDollarRedeem.Size = New System.Drawing.Size(109, 17)
        Me.LblDollarRedeem.TabIndex = 48
        Me.LblDollarRedeem.Text = "LblDollarRedeem"
        '
        'LblDollarReInvest
        '
        Me.LblDollarReInvest.AutoSize = True
        Me.LblDollarReInvest.Location = New System.Drawing.Point(10, 78)
        Me.LblDollarReInvest.Name = "LblDollarReInvest"
        Me.LblDollarReInvest.Size = New System.Drawing.Size(113, 17)
        Me.LblDollarReInvest.TabIndex = 29
        Me.LblDollarReInvest.Text = "LblDollarReInvest"
        '
        'LblDollarCreated
        '
        Me.LblDollarCreated.AutoSize = True
        Me.LblDollarCreated.Location = New System.Drawing.Point(10, 46)
        Me.LblDollarCreated.Name = "LblDollarCreated"
        Me.LblDollarCreated.Size = New System.Drawing.Size(107, 17)
        Me.LblDollarCreated.TabIndex = 28
        Me.LblDollarCreated.Text = "LblDollarCreated"
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(781, 62)
        Me.PnHeader.TabIndex = 64
        '
        'LblTitle
        '
        Me.LblTitle.Location = New System.Drawing.Point(87, 18)
        Me.LblTitle.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(41, 16)
        Me.LblTitle.TabIndex = 3
        Me.LblTitle.Text = "LblTitle"
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = resources.GetObject("PicHeader.EditValue")
        Me.PicHeader.Location = New System.Drawing.Point(29, 6)
        Me.PicHeader.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(47, 49)
        Me.PicHeader.TabIndex = 0
        '
        'CalcContRedeemAmt
        '
        Me.CalcContRedeemAmt.Location = New System.Drawing.Point(158, 196)
        Me.CalcContRedeemAmt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcContRedeemAmt.Name = "CalcContRedeemAmt"
        Me.CalcContRedeemAmt.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcContRedeemAmt.Properties.Appearance.Options.UseBackColor = True
        Me.CalcContRedeemAmt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcContRedeemAmt.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcContRedeemAmt.Properties.EditFormat.FormatString = "#,##0.00;(#,##0.00);0"
        Me.CalcContRedeemAmt.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcContRedeemAmt.Size = New System.Drawing.Size(146, 22)
        Me.CalcContRedeemAmt.TabIndex = 52
        ConditionValidationRule13.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule13.ErrorText = "This value is not valid"
        Me.dvpUPInput.SetValidationRule(Me.CalcContRedeemAmt, ConditionValidationRule13)
        '
        'LblContRedeemAmt
        '
        Me.LblContRedeemAmt.AutoSize = True
        Me.LblContRedeemAmt.Location = New System.Drawing.Point(10, 200)
        Me.LblContRedeemAmt.Name = "LblContRedeemAmt"
        Me.LblContRedeemAmt.Size = New System.Drawing.Size(130, 17)
        Me.LblContRedeemAmt.TabIndex = 53
        Me.LblContRedeemAmt.Text = "LblContRedeemAmt"
        '
        'CalcEqualCreditAmt
        '
        Me.CalcEqualCreditAmt.Location = New System.Drawing.Point(158, 168)
        Me.CalcEqualCreditAmt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcEqualCreditAmt.Name = "CalcEqualCreditAmt"
        Me.CalcEqualCreditAmt.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcEqualCreditAmt.Properties.Appearance.Options.UseBackColor = True
        Me.CalcEqualCreditAmt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcEqualCreditAmt.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcEqualCreditAmt.Properties.EditFormat.FormatString = "#,##0.00;(#,##0.00);0"
        Me.CalcEqualCreditAmt.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcEqualCreditAmt.Size = New System.Drawing.Size(146, 22)
        Me.CalcEqualCreditAmt.TabIndex = 50
        ConditionValidationRule14.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule14.ErrorText = "This value is not valid"
        Me.dvpUPInput.SetValidationRule(Me.CalcEqualCreditAmt, ConditionValidationRule14)
        '
        'LblEqualCreditAmt
        '
        Me.LblEqualCreditAmt.AutoSize = True
        Me.LblEqualCreditAmt.Location = New System.Drawing.Point(10, 172)
        Me.LblEqualCreditAmt.Name = "LblEqualCreditAmt"
        Me.LblEqualCreditAmt.Size = New System.Drawing.Size(119, 17)
        Me.LblEqualCreditAmt.TabIndex = 51
        Me.LblEqualCreditAmt.Text = "LblEqualCreditAmt"
        '
        'FormUnitPricingUnitInputRec
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(781, 610)
        Me.Controls.Add(Me.grpUPTDetails)
        Me.Controls.Add(Me.PnHeader)
        Me.Controls.Add(Me.pFooter)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("FormUnitPricingUnitInputRec.IconOptions.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "FormUnitPricingUnitInputRec"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FormUnitPricingUnitInputRec"
        CType(Me.pFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pFooter.ResumeLayout(False)
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpUPInput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditValueDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFund.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcEditUnitsBonus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcEditUnitsRedeem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcEditUnitsReInvest.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcEditUnitsCreated.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcEditDollarReInvest.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcEditDollarCreated.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcEditDollarBonus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcEditDollarRedeem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcEqualCreditUnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcContRedeemUnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckSplit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpControlUnits, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpControlUnits.ResumeLayout(False)
        Me.GrpControlUnits.PerformLayout()
        CType(Me.grpUPTDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpUPTDetails.ResumeLayout(False)
        Me.grpUPTDetails.PerformLayout()
        CType(Me.CheckRedeemUnitOnly.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditSettleDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckUnitOnly.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpControlDollar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpControlDollar.ResumeLayout(False)
        Me.GrpControlDollar.PerformLayout()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcContRedeemAmt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcEqualCreditAmt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dvpUPInput As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents BtnOk As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblValueDate As Windows.Forms.Label
    Friend WithEvents LblFundCode As Windows.Forms.Label
    Friend WithEvents DateEditValueDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents cmbFund As FendarenControls.FendarenLookUpEdit
    Friend WithEvents GrpControlUnits As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CalcEditUnitsBonus As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents CalcEditUnitsRedeem As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents CalcEditUnitsReInvest As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents CalcEditUnitsCreated As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LblUnitsBonus As Windows.Forms.Label
    Friend WithEvents LblUnitsRedeem As Windows.Forms.Label
    Friend WithEvents LblUnitsReInvest As Windows.Forms.Label
    Friend WithEvents LblUnitsCreated As Windows.Forms.Label
    Friend WithEvents grpUPTDetails As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GrpControlDollar As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CalcEditDollarBonus As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents CalcEditDollarRedeem As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LblDollarBonus As Windows.Forms.Label
    Friend WithEvents LblDollarRedeem As Windows.Forms.Label
    Friend WithEvents CalcEditDollarReInvest As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents CalcEditDollarCreated As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LblDollarReInvest As Windows.Forms.Label
    Friend WithEvents LblDollarCreated As Windows.Forms.Label
    Friend WithEvents CheckSplit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckUnitOnly As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblFundCodeDesc As Windows.Forms.Label
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents MemoEdit1 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblRemarks As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblSettleDt As Windows.Forms.Label
    Friend WithEvents LblPricingDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateEditSettleDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents CheckRedeemUnitOnly As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CalcContRedeemUnit As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LblContRedeemUnit As Windows.Forms.Label
    Friend WithEvents CalcEqualCreditUnit As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LblEqualCreditUnit As Windows.Forms.Label
    Friend WithEvents CalcContRedeemAmt As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LblContRedeemAmt As Windows.Forms.Label
    Friend WithEvents CalcEqualCreditAmt As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LblEqualCreditAmt As Windows.Forms.Label
End Class
