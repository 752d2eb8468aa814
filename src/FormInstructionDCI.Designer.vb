<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormInstructionDCI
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
        Dim ConditionValidationRule10 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule11 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.TxtCPName = New DevExpress.XtraEditors.TextEdit()
        Me.TxtClientName = New DevExpress.XtraEditors.TextEdit()
        Me.TxtDateTime = New DevExpress.XtraEditors.TextEdit()
        Me.TxtName = New DevExpress.XtraEditors.TextEdit()
        Me.TxtTenor = New DevExpress.XtraEditors.TextEdit()
        Me.lblTenor = New DevExpress.XtraEditors.LabelControl()
        Me.lblAltCurrency = New DevExpress.XtraEditors.LabelControl()
        Me.TxtAltCurrency = New DevExpress.XtraEditors.TextEdit()
        Me.TxtPenang = New DevExpress.XtraEditors.TextEdit()
        Me.TxtTempatan = New DevExpress.XtraEditors.TextEdit()
        Me.lblCurrencyPair = New DevExpress.XtraEditors.LabelControl()
        Me.lblPenang = New DevExpress.XtraEditors.LabelControl()
        Me.dvp_Data = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.TxtSpotRate = New DevExpress.XtraEditors.TextEdit()
        Me.TxtPrincipalAmt = New DevExpress.XtraEditors.TextEdit()
        Me.CmbClientCode = New FendarenControls.FendarenLookUpEdit()
        Me.CmbPCM = New FendarenControls.FendarenLookUpEdit()
        Me.TxtStrikeRate = New DevExpress.XtraEditors.TextEdit()
        Me.CmbCurrencyPair = New FendarenControls.FendarenLookUpEdit()
        Me.CmbBaseCurrency = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.calcYield = New DevExpress.XtraEditors.CalcEdit()
        Me.txtBaseCurr = New DevExpress.XtraEditors.TextEdit()
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.lblTempatanAsing = New DevExpress.XtraEditors.LabelControl()
        Me.grpInstructionDetail = New DevExpress.XtraEditors.GroupControl()
        Me.TxtAltCurrencyName = New DevExpress.XtraEditors.TextEdit()
        Me.TxtBaseCurrencyName = New DevExpress.XtraEditors.TextEdit()
        Me.lblYieldToClient = New DevExpress.XtraEditors.LabelControl()
        Me.lblStrikeRate = New DevExpress.XtraEditors.LabelControl()
        Me.dtSettleDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblSettlementDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblBaseCurrency = New DevExpress.XtraEditors.LabelControl()
        Me.lblInstructionDateTime = New DevExpress.XtraEditors.LabelControl()
        Me.lblDealerName = New DevExpress.XtraEditors.LabelControl()
        Me.lblRemark = New DevExpress.XtraEditors.LabelControl()
        Me.mmRemark = New DevExpress.XtraEditors.MemoEdit()
        Me.lblSpotRate = New DevExpress.XtraEditors.LabelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.lblCPCode = New DevExpress.XtraEditors.LabelControl()
        Me.CmbCPCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblPrincipalAmt = New DevExpress.XtraEditors.LabelControl()
        Me.lblClientCode = New DevExpress.XtraEditors.LabelControl()
        Me.lblPCM = New DevExpress.XtraEditors.LabelControl()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.pRsOrderBanner = New System.Windows.Forms.Panel()
        Me.LblSubTitle = New System.Windows.Forms.Label()
        CType(Me.TxtCPName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtClientName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDateTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTenor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtAltCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPenang.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTempatan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvp_Data, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSpotRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPrincipalAmt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbClientCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbPCM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtStrikeRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCurrencyPair.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbBaseCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcYield.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBaseCurr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpInstructionDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpInstructionDetail.SuspendLayout()
        CType(Me.TxtAltCurrencyName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtBaseCurrencyName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtSettleDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mmRemark.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCPCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pRsOrderBanner.SuspendLayout()
        Me.SuspendLayout()
        '
        'TxtCPName
        '
        Me.TxtCPName.Location = New System.Drawing.Point(318, 309)
        Me.TxtCPName.Name = "TxtCPName"
        Me.TxtCPName.Properties.ReadOnly = True
        Me.TxtCPName.Size = New System.Drawing.Size(275, 20)
        Me.TxtCPName.TabIndex = 107
        '
        'TxtClientName
        '
        Me.TxtClientName.Location = New System.Drawing.Point(318, 153)
        Me.TxtClientName.Name = "TxtClientName"
        Me.TxtClientName.Properties.ReadOnly = True
        Me.TxtClientName.Size = New System.Drawing.Size(275, 20)
        Me.TxtClientName.TabIndex = 102
        '
        'TxtDateTime
        '
        Me.TxtDateTime.Location = New System.Drawing.Point(187, 75)
        Me.TxtDateTime.Name = "TxtDateTime"
        Me.TxtDateTime.Properties.ReadOnly = True
        Me.TxtDateTime.Size = New System.Drawing.Size(150, 20)
        Me.TxtDateTime.TabIndex = 101
        '
        'TxtName
        '
        Me.TxtName.Location = New System.Drawing.Point(187, 37)
        Me.TxtName.Name = "TxtName"
        Me.TxtName.Properties.AllowFocused = False
        Me.TxtName.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 14.0!)
        Me.TxtName.Properties.Appearance.Options.UseFont = True
        Me.TxtName.Properties.ReadOnly = True
        Me.TxtName.Size = New System.Drawing.Size(300, 32)
        Me.TxtName.TabIndex = 100
        '
        'TxtTenor
        '
        Me.TxtTenor.Location = New System.Drawing.Point(187, 335)
        Me.TxtTenor.Name = "TxtTenor"
        Me.TxtTenor.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtTenor.Properties.Appearance.Options.UseBackColor = True
        Me.TxtTenor.Properties.Mask.EditMask = "n0"
        Me.TxtTenor.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtTenor.Size = New System.Drawing.Size(125, 20)
        Me.TxtTenor.TabIndex = 6
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.Greater
        ConditionValidationRule1.ErrorText = "This value is not valid"
        ConditionValidationRule1.Value1 = "0"
        Me.dvp_Data.SetValidationRule(Me.TxtTenor, ConditionValidationRule1)
        '
        'lblTenor
        '
        Me.lblTenor.Location = New System.Drawing.Point(44, 338)
        Me.lblTenor.Name = "lblTenor"
        Me.lblTenor.Size = New System.Drawing.Size(38, 13)
        Me.lblTenor.TabIndex = 50
        Me.lblTenor.Text = "lblTenor"
        '
        'lblAltCurrency
        '
        Me.lblAltCurrency.Location = New System.Drawing.Point(44, 286)
        Me.lblAltCurrency.Name = "lblAltCurrency"
        Me.lblAltCurrency.Size = New System.Drawing.Size(67, 13)
        Me.lblAltCurrency.TabIndex = 46
        Me.lblAltCurrency.Text = "lblAltCurrency"
        '
        'TxtAltCurrency
        '
        Me.TxtAltCurrency.Location = New System.Drawing.Point(187, 283)
        Me.TxtAltCurrency.Name = "TxtAltCurrency"
        Me.TxtAltCurrency.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.TxtAltCurrency.Properties.Appearance.Options.UseBackColor = True
        Me.TxtAltCurrency.Properties.ReadOnly = True
        Me.TxtAltCurrency.Size = New System.Drawing.Size(125, 20)
        Me.TxtAltCurrency.TabIndex = 106
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvp_Data.SetValidationRule(Me.TxtAltCurrency, ConditionValidationRule2)
        '
        'TxtPenang
        '
        Me.TxtPenang.Location = New System.Drawing.Point(187, 205)
        Me.TxtPenang.Name = "TxtPenang"
        Me.TxtPenang.Properties.ReadOnly = True
        Me.TxtPenang.Size = New System.Drawing.Size(125, 20)
        Me.TxtPenang.TabIndex = 104
        '
        'TxtTempatan
        '
        Me.TxtTempatan.Location = New System.Drawing.Point(187, 179)
        Me.TxtTempatan.Name = "TxtTempatan"
        Me.TxtTempatan.Properties.ReadOnly = True
        Me.TxtTempatan.Size = New System.Drawing.Size(125, 20)
        Me.TxtTempatan.TabIndex = 103
        '
        'lblCurrencyPair
        '
        Me.lblCurrencyPair.Location = New System.Drawing.Point(44, 234)
        Me.lblCurrencyPair.Name = "lblCurrencyPair"
        Me.lblCurrencyPair.Size = New System.Drawing.Size(72, 13)
        Me.lblCurrencyPair.TabIndex = 43
        Me.lblCurrencyPair.Text = "lblCurrencyPair"
        '
        'lblPenang
        '
        Me.lblPenang.Location = New System.Drawing.Point(44, 208)
        Me.lblPenang.Name = "lblPenang"
        Me.lblPenang.Size = New System.Drawing.Size(46, 13)
        Me.lblPenang.TabIndex = 41
        Me.lblPenang.Text = "lblPenang"
        '
        'dvp_Data
        '
        Me.dvp_Data.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'TxtSpotRate
        '
        Me.TxtSpotRate.EditValue = ""
        Me.TxtSpotRate.Location = New System.Drawing.Point(187, 399)
        Me.TxtSpotRate.Name = "TxtSpotRate"
        Me.TxtSpotRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtSpotRate.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSpotRate.Properties.Appearance.Options.UseBackColor = True
        Me.TxtSpotRate.Properties.Appearance.Options.UseFont = True
        Me.TxtSpotRate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtSpotRate.Size = New System.Drawing.Size(125, 20)
        Me.TxtSpotRate.TabIndex = 8
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.GreaterOrEqual
        ConditionValidationRule3.ErrorText = "This value is not valid"
        ConditionValidationRule3.Value1 = "0"
        Me.dvp_Data.SetValidationRule(Me.TxtSpotRate, ConditionValidationRule3)
        '
        'TxtPrincipalAmt
        '
        Me.TxtPrincipalAmt.EditValue = ""
        Me.TxtPrincipalAmt.Location = New System.Drawing.Point(254, 361)
        Me.TxtPrincipalAmt.Name = "TxtPrincipalAmt"
        Me.TxtPrincipalAmt.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtPrincipalAmt.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 14.0!)
        Me.TxtPrincipalAmt.Properties.Appearance.Options.UseBackColor = True
        Me.TxtPrincipalAmt.Properties.Appearance.Options.UseFont = True
        Me.TxtPrincipalAmt.Properties.Mask.EditMask = "n2"
        Me.TxtPrincipalAmt.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtPrincipalAmt.Size = New System.Drawing.Size(200, 32)
        Me.TxtPrincipalAmt.TabIndex = 7
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.Greater
        ConditionValidationRule4.ErrorText = "This value is not valid"
        ConditionValidationRule4.Value1 = "0"
        Me.dvp_Data.SetValidationRule(Me.TxtPrincipalAmt, ConditionValidationRule4)
        '
        'CmbClientCode
        '
        Me.CmbClientCode.Location = New System.Drawing.Point(187, 153)
        Me.CmbClientCode.Name = "CmbClientCode"
        Me.CmbClientCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbClientCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbClientCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbClientCode.Properties.DropDownRows = 8
        Me.CmbClientCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbClientCode.Properties.HotTrackItems = False
        Me.CmbClientCode.Properties.NullText = ""
        Me.CmbClientCode.Properties.PopupWidth = 350
        Me.CmbClientCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbClientCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbClientCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbClientCode.Size = New System.Drawing.Size(125, 20)
        Me.CmbClientCode.TabIndex = 2
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvp_Data.SetValidationRule(Me.CmbClientCode, ConditionValidationRule5)
        '
        'CmbPCM
        '
        Me.CmbPCM.Location = New System.Drawing.Point(187, 127)
        Me.CmbPCM.Name = "CmbPCM"
        Me.CmbPCM.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbPCM.Properties.Appearance.Options.UseBackColor = True
        Me.CmbPCM.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.OK)})
        Me.CmbPCM.Properties.DropDownRows = 8
        Me.CmbPCM.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbPCM.Properties.HotTrackItems = False
        Me.CmbPCM.Properties.NullText = ""
        Me.CmbPCM.Properties.PopupWidth = 350
        Me.CmbPCM.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbPCM.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbPCM.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbPCM.Size = New System.Drawing.Size(175, 20)
        Me.CmbPCM.TabIndex = 1
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvp_Data.SetValidationRule(Me.CmbPCM, ConditionValidationRule6)
        '
        'TxtStrikeRate
        '
        Me.TxtStrikeRate.EditValue = ""
        Me.TxtStrikeRate.Location = New System.Drawing.Point(187, 425)
        Me.TxtStrikeRate.Name = "TxtStrikeRate"
        Me.TxtStrikeRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtStrikeRate.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtStrikeRate.Properties.Appearance.Options.UseBackColor = True
        Me.TxtStrikeRate.Properties.Appearance.Options.UseFont = True
        Me.TxtStrikeRate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtStrikeRate.Size = New System.Drawing.Size(125, 20)
        Me.TxtStrikeRate.TabIndex = 9
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.GreaterOrEqual
        ConditionValidationRule7.ErrorText = "This value is not valid"
        ConditionValidationRule7.Value1 = "0"
        Me.dvp_Data.SetValidationRule(Me.TxtStrikeRate, ConditionValidationRule7)
        '
        'CmbCurrencyPair
        '
        Me.CmbCurrencyPair.Location = New System.Drawing.Point(187, 231)
        Me.CmbCurrencyPair.Name = "CmbCurrencyPair"
        Me.CmbCurrencyPair.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCurrencyPair.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCurrencyPair.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.OK)})
        Me.CmbCurrencyPair.Properties.DropDownRows = 8
        Me.CmbCurrencyPair.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbCurrencyPair.Properties.HotTrackItems = False
        Me.CmbCurrencyPair.Properties.NullText = ""
        Me.CmbCurrencyPair.Properties.PopupWidth = 350
        Me.CmbCurrencyPair.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbCurrencyPair.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbCurrencyPair.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCurrencyPair.Size = New System.Drawing.Size(125, 20)
        Me.CmbCurrencyPair.TabIndex = 3
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        Me.dvp_Data.SetValidationRule(Me.CmbCurrencyPair, ConditionValidationRule8)
        '
        'CmbBaseCurrency
        '
        Me.CmbBaseCurrency.Location = New System.Drawing.Point(187, 257)
        Me.CmbBaseCurrency.Name = "CmbBaseCurrency"
        Me.CmbBaseCurrency.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbBaseCurrency.Properties.Appearance.Options.UseBackColor = True
        Me.CmbBaseCurrency.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbBaseCurrency.Size = New System.Drawing.Size(125, 20)
        Me.CmbBaseCurrency.TabIndex = 4
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = "This value is not valid"
        Me.dvp_Data.SetValidationRule(Me.CmbBaseCurrency, ConditionValidationRule9)
        '
        'calcYield
        '
        Me.calcYield.Location = New System.Drawing.Point(187, 451)
        Me.calcYield.Name = "calcYield"
        Me.calcYield.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcYield.Properties.Appearance.Options.UseBackColor = True
        Me.calcYield.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcYield.Properties.DisplayFormat.FormatString = "#,##0.0000%;(#,##0.0000)%;0.0000%"
        Me.calcYield.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcYield.Properties.Mask.EditMask = "p6"
        Me.calcYield.Size = New System.Drawing.Size(125, 20)
        Me.calcYield.TabIndex = 10
        ConditionValidationRule10.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.GreaterOrEqual
        ConditionValidationRule10.ErrorText = "This value is not valid"
        ConditionValidationRule10.Value1 = CType(0R, Object)
        Me.dvp_Data.SetValidationRule(Me.calcYield, ConditionValidationRule10)
        '
        'txtBaseCurr
        '
        Me.txtBaseCurr.EditValue = ""
        Me.txtBaseCurr.Location = New System.Drawing.Point(187, 361)
        Me.txtBaseCurr.Name = "txtBaseCurr"
        Me.txtBaseCurr.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtBaseCurr.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 14.0!)
        Me.txtBaseCurr.Properties.Appearance.Options.UseBackColor = True
        Me.txtBaseCurr.Properties.Appearance.Options.UseFont = True
        Me.txtBaseCurr.Properties.Mask.EditMask = "n2"
        Me.txtBaseCurr.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtBaseCurr.Properties.ReadOnly = True
        Me.txtBaseCurr.Size = New System.Drawing.Size(61, 32)
        Me.txtBaseCurr.TabIndex = 119
        ConditionValidationRule11.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.Greater
        ConditionValidationRule11.ErrorText = "This value is not valid"
        ConditionValidationRule11.Value1 = "0"
        Me.dvp_Data.SetValidationRule(Me.txtBaseCurr, ConditionValidationRule11)
        '
        'Timer
        '
        '
        'lblTempatanAsing
        '
        Me.lblTempatanAsing.Location = New System.Drawing.Point(44, 182)
        Me.lblTempatanAsing.Name = "lblTempatanAsing"
        Me.lblTempatanAsing.Size = New System.Drawing.Size(84, 13)
        Me.lblTempatanAsing.TabIndex = 40
        Me.lblTempatanAsing.Text = "lblTempatanAsing"
        '
        'grpInstructionDetail
        '
        Me.grpInstructionDetail.Controls.Add(Me.txtBaseCurr)
        Me.grpInstructionDetail.Controls.Add(Me.calcYield)
        Me.grpInstructionDetail.Controls.Add(Me.TxtAltCurrencyName)
        Me.grpInstructionDetail.Controls.Add(Me.TxtBaseCurrencyName)
        Me.grpInstructionDetail.Controls.Add(Me.lblYieldToClient)
        Me.grpInstructionDetail.Controls.Add(Me.lblStrikeRate)
        Me.grpInstructionDetail.Controls.Add(Me.TxtStrikeRate)
        Me.grpInstructionDetail.Controls.Add(Me.dtSettleDate)
        Me.grpInstructionDetail.Controls.Add(Me.lblSettlementDate)
        Me.grpInstructionDetail.Controls.Add(Me.lblBaseCurrency)
        Me.grpInstructionDetail.Controls.Add(Me.CmbBaseCurrency)
        Me.grpInstructionDetail.Controls.Add(Me.TxtCPName)
        Me.grpInstructionDetail.Controls.Add(Me.TxtClientName)
        Me.grpInstructionDetail.Controls.Add(Me.TxtDateTime)
        Me.grpInstructionDetail.Controls.Add(Me.TxtName)
        Me.grpInstructionDetail.Controls.Add(Me.TxtTenor)
        Me.grpInstructionDetail.Controls.Add(Me.lblTenor)
        Me.grpInstructionDetail.Controls.Add(Me.lblAltCurrency)
        Me.grpInstructionDetail.Controls.Add(Me.TxtAltCurrency)
        Me.grpInstructionDetail.Controls.Add(Me.TxtPenang)
        Me.grpInstructionDetail.Controls.Add(Me.TxtTempatan)
        Me.grpInstructionDetail.Controls.Add(Me.lblCurrencyPair)
        Me.grpInstructionDetail.Controls.Add(Me.CmbCurrencyPair)
        Me.grpInstructionDetail.Controls.Add(Me.lblPenang)
        Me.grpInstructionDetail.Controls.Add(Me.lblTempatanAsing)
        Me.grpInstructionDetail.Controls.Add(Me.lblInstructionDateTime)
        Me.grpInstructionDetail.Controls.Add(Me.lblDealerName)
        Me.grpInstructionDetail.Controls.Add(Me.lblRemark)
        Me.grpInstructionDetail.Controls.Add(Me.mmRemark)
        Me.grpInstructionDetail.Controls.Add(Me.TxtSpotRate)
        Me.grpInstructionDetail.Controls.Add(Me.lblSpotRate)
        Me.grpInstructionDetail.Controls.Add(Me.BtnSave)
        Me.grpInstructionDetail.Controls.Add(Me.lblCPCode)
        Me.grpInstructionDetail.Controls.Add(Me.CmbCPCode)
        Me.grpInstructionDetail.Controls.Add(Me.lblPrincipalAmt)
        Me.grpInstructionDetail.Controls.Add(Me.TxtPrincipalAmt)
        Me.grpInstructionDetail.Controls.Add(Me.lblClientCode)
        Me.grpInstructionDetail.Controls.Add(Me.CmbClientCode)
        Me.grpInstructionDetail.Controls.Add(Me.lblPCM)
        Me.grpInstructionDetail.Controls.Add(Me.CmbPCM)
        Me.grpInstructionDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpInstructionDetail.Location = New System.Drawing.Point(0, 51)
        Me.grpInstructionDetail.Name = "grpInstructionDetail"
        Me.grpInstructionDetail.Size = New System.Drawing.Size(634, 605)
        Me.grpInstructionDetail.TabIndex = 56
        Me.grpInstructionDetail.Text = "grpInstructionDetail"
        '
        'TxtAltCurrencyName
        '
        Me.TxtAltCurrencyName.Location = New System.Drawing.Point(318, 283)
        Me.TxtAltCurrencyName.Name = "TxtAltCurrencyName"
        Me.TxtAltCurrencyName.Properties.ReadOnly = True
        Me.TxtAltCurrencyName.Size = New System.Drawing.Size(150, 20)
        Me.TxtAltCurrencyName.TabIndex = 118
        '
        'TxtBaseCurrencyName
        '
        Me.TxtBaseCurrencyName.Location = New System.Drawing.Point(318, 257)
        Me.TxtBaseCurrencyName.Name = "TxtBaseCurrencyName"
        Me.TxtBaseCurrencyName.Properties.ReadOnly = True
        Me.TxtBaseCurrencyName.Size = New System.Drawing.Size(150, 20)
        Me.TxtBaseCurrencyName.TabIndex = 117
        '
        'lblYieldToClient
        '
        Me.lblYieldToClient.Location = New System.Drawing.Point(44, 454)
        Me.lblYieldToClient.Name = "lblYieldToClient"
        Me.lblYieldToClient.Size = New System.Drawing.Size(71, 13)
        Me.lblYieldToClient.TabIndex = 116
        Me.lblYieldToClient.Text = "lblYieldToClient"
        '
        'lblStrikeRate
        '
        Me.lblStrikeRate.Location = New System.Drawing.Point(44, 428)
        Me.lblStrikeRate.Name = "lblStrikeRate"
        Me.lblStrikeRate.Size = New System.Drawing.Size(60, 13)
        Me.lblStrikeRate.TabIndex = 114
        Me.lblStrikeRate.Text = "lblStrikeRate"
        '
        'dtSettleDate
        '
        Me.dtSettleDate.EditValue = Nothing
        Me.dtSettleDate.Location = New System.Drawing.Point(187, 101)
        Me.dtSettleDate.Name = "dtSettleDate"
        Me.dtSettleDate.Properties.AllowFocused = False
        Me.dtSettleDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtSettleDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtSettleDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtSettleDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtSettleDate.Size = New System.Drawing.Size(125, 20)
        Me.dtSettleDate.TabIndex = 0
        '
        'lblSettlementDate
        '
        Me.lblSettlementDate.Location = New System.Drawing.Point(44, 104)
        Me.lblSettlementDate.Name = "lblSettlementDate"
        Me.lblSettlementDate.Size = New System.Drawing.Size(85, 13)
        Me.lblSettlementDate.TabIndex = 112
        Me.lblSettlementDate.Text = "lblSettlementDate"
        '
        'lblBaseCurrency
        '
        Me.lblBaseCurrency.Location = New System.Drawing.Point(44, 260)
        Me.lblBaseCurrency.Name = "lblBaseCurrency"
        Me.lblBaseCurrency.Size = New System.Drawing.Size(77, 13)
        Me.lblBaseCurrency.TabIndex = 110
        Me.lblBaseCurrency.Text = "lblBaseCurrency"
        '
        'lblInstructionDateTime
        '
        Me.lblInstructionDateTime.Location = New System.Drawing.Point(44, 78)
        Me.lblInstructionDateTime.Name = "lblInstructionDateTime"
        Me.lblInstructionDateTime.Size = New System.Drawing.Size(107, 13)
        Me.lblInstructionDateTime.TabIndex = 35
        Me.lblInstructionDateTime.Text = "lblInstructionDateTime"
        '
        'lblDealerName
        '
        Me.lblDealerName.Location = New System.Drawing.Point(44, 40)
        Me.lblDealerName.Name = "lblDealerName"
        Me.lblDealerName.Size = New System.Drawing.Size(68, 13)
        Me.lblDealerName.TabIndex = 33
        Me.lblDealerName.Text = "lblDealerName"
        '
        'lblRemark
        '
        Me.lblRemark.Location = New System.Drawing.Point(44, 478)
        Me.lblRemark.Name = "lblRemark"
        Me.lblRemark.Size = New System.Drawing.Size(46, 13)
        Me.lblRemark.TabIndex = 30
        Me.lblRemark.Text = "lblRemark"
        '
        'mmRemark
        '
        Me.mmRemark.Location = New System.Drawing.Point(187, 476)
        Me.mmRemark.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.mmRemark.Name = "mmRemark"
        Me.mmRemark.Size = New System.Drawing.Size(406, 50)
        Me.mmRemark.TabIndex = 11
        Me.mmRemark.UseOptimizedRendering = True
        '
        'lblSpotRate
        '
        Me.lblSpotRate.Location = New System.Drawing.Point(44, 402)
        Me.lblSpotRate.Name = "lblSpotRate"
        Me.lblSpotRate.Size = New System.Drawing.Size(55, 13)
        Me.lblSpotRate.TabIndex = 23
        Me.lblSpotRate.Text = "lblSpotRate"
        '
        'BtnSave
        '
        Me.BtnSave.Image = My.Resources.Resources.Fendaren_Save
        Me.BtnSave.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnSave.Location = New System.Drawing.Point(493, 537)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(100, 56)
        Me.BtnSave.TabIndex = 12
        Me.BtnSave.Text = "btnSave"
        '
        'lblCPCode
        '
        Me.lblCPCode.Location = New System.Drawing.Point(44, 312)
        Me.lblCPCode.Name = "lblCPCode"
        Me.lblCPCode.Size = New System.Drawing.Size(48, 13)
        Me.lblCPCode.TabIndex = 8
        Me.lblCPCode.Text = "lblCPCode"
        '
        'CmbCPCode
        '
        Me.CmbCPCode.Location = New System.Drawing.Point(187, 309)
        Me.CmbCPCode.Name = "CmbCPCode"
        Me.CmbCPCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbCPCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCPCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbCPCode.Properties.DropDownRows = 8
        Me.CmbCPCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbCPCode.Properties.HotTrackItems = False
        Me.CmbCPCode.Properties.NullText = ""
        Me.CmbCPCode.Properties.PopupWidth = 350
        Me.CmbCPCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbCPCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbCPCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCPCode.Size = New System.Drawing.Size(125, 20)
        Me.CmbCPCode.TabIndex = 5
        '
        'lblPrincipalAmt
        '
        Me.lblPrincipalAmt.Location = New System.Drawing.Point(44, 364)
        Me.lblPrincipalAmt.Name = "lblPrincipalAmt"
        Me.lblPrincipalAmt.Size = New System.Drawing.Size(68, 13)
        Me.lblPrincipalAmt.TabIndex = 20
        Me.lblPrincipalAmt.Text = "lblPrincipalAmt"
        '
        'lblClientCode
        '
        Me.lblClientCode.Location = New System.Drawing.Point(44, 156)
        Me.lblClientCode.Name = "lblClientCode"
        Me.lblClientCode.Size = New System.Drawing.Size(62, 13)
        Me.lblClientCode.TabIndex = 4
        Me.lblClientCode.Text = "lblClientCode"
        '
        'lblPCM
        '
        Me.lblPCM.Location = New System.Drawing.Point(44, 130)
        Me.lblPCM.Name = "lblPCM"
        Me.lblPCM.Size = New System.Drawing.Size(31, 13)
        Me.lblPCM.TabIndex = 2
        Me.lblPCM.Text = "lblPCM"
        '
        'LblTitle
        '
        Me.LblTitle.AutoSize = True
        Me.LblTitle.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LblTitle.ForeColor = System.Drawing.Color.White
        Me.LblTitle.Location = New System.Drawing.Point(12, 5)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(60, 21)
        Me.LblTitle.TabIndex = 0
        Me.LblTitle.Text = "LblTitle"
        '
        'pRsOrderBanner
        '
        Me.pRsOrderBanner.BackColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(132, Byte), Integer), CType(CType(195, Byte), Integer))
        Me.pRsOrderBanner.Controls.Add(Me.LblSubTitle)
        Me.pRsOrderBanner.Controls.Add(Me.LblTitle)
        Me.pRsOrderBanner.Dock = System.Windows.Forms.DockStyle.Top
        Me.pRsOrderBanner.Location = New System.Drawing.Point(0, 0)
        Me.pRsOrderBanner.Margin = New System.Windows.Forms.Padding(0)
        Me.pRsOrderBanner.Name = "pRsOrderBanner"
        Me.pRsOrderBanner.Size = New System.Drawing.Size(634, 51)
        Me.pRsOrderBanner.TabIndex = 55
        '
        'LblSubTitle
        '
        Me.LblSubTitle.AutoSize = True
        Me.LblSubTitle.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSubTitle.ForeColor = System.Drawing.Color.White
        Me.LblSubTitle.Location = New System.Drawing.Point(13, 26)
        Me.LblSubTitle.Name = "LblSubTitle"
        Me.LblSubTitle.Size = New System.Drawing.Size(59, 13)
        Me.LblSubTitle.TabIndex = 1
        Me.LblSubTitle.Text = "LblSubTitle"
        '
        'FormInstructionDCI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(634, 656)
        Me.Controls.Add(Me.grpInstructionDetail)
        Me.Controls.Add(Me.pRsOrderBanner)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FormInstructionDCI"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormInstructionDCI"
        CType(Me.TxtCPName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtClientName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDateTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTenor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtAltCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPenang.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTempatan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvp_Data, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSpotRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPrincipalAmt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbClientCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbPCM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtStrikeRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCurrencyPair.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbBaseCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcYield.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBaseCurr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpInstructionDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpInstructionDetail.ResumeLayout(False)
        Me.grpInstructionDetail.PerformLayout()
        CType(Me.TxtAltCurrencyName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtBaseCurrencyName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtSettleDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mmRemark.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCPCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pRsOrderBanner.ResumeLayout(False)
        Me.pRsOrderBanner.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TxtCPName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtClientName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtDateTime As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dvp_Data As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents TxtTenor As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblTenor As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAltCurrency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtAltCurrency As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtPenang As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtTempatan As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblCurrencyPair As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPenang As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtSpotRate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtPrincipalAmt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CmbClientCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents CmbPCM As FendarenControls.FendarenLookUpEdit
    Friend WithEvents CmbCurrencyPair As FendarenControls.FendarenLookUpEdit
    Friend WithEvents Timer As System.Windows.Forms.Timer
    Friend WithEvents lblTempatanAsing As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpInstructionDetail As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblInstructionDateTime As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDealerName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRemark As DevExpress.XtraEditors.LabelControl
    Friend WithEvents mmRemark As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblSpotRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblCPCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbCPCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblPrincipalAmt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblClientCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPCM As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents pRsOrderBanner As System.Windows.Forms.Panel
    Friend WithEvents LblSubTitle As System.Windows.Forms.Label
    Friend WithEvents lblBaseCurrency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbBaseCurrency As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents dtSettleDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblSettlementDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblStrikeRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtStrikeRate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblYieldToClient As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtAltCurrencyName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtBaseCurrencyName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents calcYield As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents txtBaseCurr As DevExpress.XtraEditors.TextEdit
End Class
