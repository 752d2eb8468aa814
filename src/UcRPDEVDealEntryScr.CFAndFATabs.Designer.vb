Partial Class UcRPDEVDealEntryScr
    Inherits DevExpress.XtraEditors.XtraUserControl

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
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
        Dim ConditionValidationRule15 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule16 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule17 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule18 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        ' btnCFSearch
        Me.btnCFSearch.Dock = DockStyle.Top
        Me.btnCFSearch.ImageOptions.Image = My.Resources.Resources.Fendaren_Browse
        Me.btnCFSearch.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnCFSearch.Location = New System.Drawing.Point(2, 2)
        Me.btnCFSearch.Margin = New Padding(3, 4, 3, 4)
        Me.btnCFSearch.Name = "btnCFSearch"
        Me.btnCFSearch.Size = New System.Drawing.Size(106, 43)
        Me.btnCFSearch.TabIndex = 20
        Me.btnCFSearch.Tag = "CF"
        Me.btnCFSearch.Text = "LblSearch"
        ' RadioCFLongShort
        Me.RadioCFLongShort.AutoSizeInLayoutControl = True
        Me.RadioCFLongShort.EditValue = "L"
        Me.RadioCFLongShort.Location = New System.Drawing.Point(152, 113)
        Me.RadioCFLongShort.Margin = New Padding(3, 4, 3, 4)
        Me.RadioCFLongShort.Name = "RadioCFLongShort"
        Me.RadioCFLongShort.Properties.Appearance.BackColor = Color.Transparent
        Me.RadioCFLongShort.Properties.Appearance.Options.UseBackColor = True
        Me.RadioCFLongShort.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RadioCFLongShort.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("L", "Long"), New DevExpress.XtraEditors.Controls.RadioGroupItem("S", "Short")})
        Me.RadioCFLongShort.Properties.NullText = "L"
        Me.RadioCFLongShort.Properties.Tag = "CF"
        Me.RadioCFLongShort.Size = New System.Drawing.Size(177, 32)
        Me.RadioCFLongShort.TabIndex = 10
        Me.RadioCFLongShort.Tag = "CF"
        Me.RadioCFLongShort.ToolTip = "Select Long/Short"
        Me.RadioCFLongShort.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule1.ErrorText = "Please choose Long | Short"
        Me.DxCF.SetValidationRule(Me.RadioCFLongShort, ConditionValidationRule1)
        ' LblLongShort
        Me.LblLongShort.Appearance.ImageAlign = ContentAlignment.MiddleRight
        Me.LblLongShort.Appearance.Options.UseImageAlign = True
        Me.LblLongShort.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LblLongShort.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LblLongShort.Location = New System.Drawing.Point(16, 114)
        Me.LblLongShort.Margin = New Padding(3, 4, 3, 4)
        Me.LblLongShort.Name = "LblLongShort"
        Me.LblLongShort.Size = New System.Drawing.Size(129, 23)
        Me.LblLongShort.TabIndex = 25
        Me.LblLongShort.Text = "LblLong|Short"
        ' CalcCFCustodianFeeCC
        Me.CalcCFCustodianFeeCC.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CalcCFCustodianFeeCC.Location = New System.Drawing.Point(712, 116)
        Me.CalcCFCustodianFeeCC.Margin = New Padding(3, 4, 3, 4)
        Me.CalcCFCustodianFeeCC.Name = "CalcCFCustodianFeeCC"
        Me.CalcCFCustodianFeeCC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.CalcCFCustodianFeeCC.Properties.Mask.EditMask = "n2"
        Me.CalcCFCustodianFeeCC.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcCFCustodianFeeCC.Size = New System.Drawing.Size(110, 22)
        Me.CalcCFCustodianFeeCC.TabIndex = 19
        Me.CalcCFCustodianFeeCC.Tag = "CF"
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "Enter Custodian Fee"
        Me.DxCF.SetValidationRule(Me.CalcCFCustodianFeeCC, ConditionValidationRule2)
        ' cmbCFStockCode
        Me.cmbCFStockCode.Location = New System.Drawing.Point(159, 49)
        Me.cmbCFStockCode.Margin = New Padding(3, 4, 3, 4)
        Me.cmbCFStockCode.Name = "cmbCFStockCode"
        Me.cmbCFStockCode.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        Me.cmbCFStockCode.Properties.Appearance.Options.UseBackColor = True
        EditorButtonImageOptions1.EnableTransparency = False
        EditorButtonImageOptions2.EnableTransparency = False
        Me.cmbCFStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "...", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "+", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbCFStockCode.Properties.DropDownRows = 8
        Me.cmbCFStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbCFStockCode.Properties.HotTrackItems = False
        Me.cmbCFStockCode.Properties.NullText = ""
        Me.cmbCFStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCFStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbCFStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCFStockCode.Size = New System.Drawing.Size(177, 22)
        Me.cmbCFStockCode.TabIndex = 8
        Me.cmbCFStockCode.Tag = "CF"
        Me.cmbCFStockCode.ToolTip = "Please select stockcode"
        Me.cmbCFStockCode.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Question
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.DxCF.SetValidationRule(Me.cmbCFStockCode, ConditionValidationRule3)
        ' LblCustodianFee
        Me.LblCustodianFee.Appearance.Options.UseTextOptions = True
        Me.LblCustodianFee.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LblCustodianFee.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LblCustodianFee.Location = New System.Drawing.Point(611, 119)
        Me.LblCustodianFee.Margin = New Padding(3, 4, 3, 4)
        Me.LblCustodianFee.Name = "LblCustodianFee"
        Me.LblCustodianFee.Size = New System.Drawing.Size(99, 17)
        Me.LblCustodianFee.TabIndex = 22
        Me.LblCustodianFee.Text = "LblCustodianFee"
        ' LblStockCode
        Me.LblStockCode.Appearance.Image = My.Resources.Resources.Fendaren_Search_S
        Me.LblStockCode.Appearance.ImageAlign = ContentAlignment.MiddleRight
        Me.LblStockCode.Appearance.Options.UseImage = True
        Me.LblStockCode.Appearance.Options.UseImageAlign = True
        Me.LblStockCode.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LblStockCode.Location = New System.Drawing.Point(16, 48)
        Me.LblStockCode.Margin = New Padding(3, 4, 3, 4)
        Me.LblStockCode.Name = "LblStockCode"
        Me.LblStockCode.Size = New System.Drawing.Size(129, 26)
        Me.LblStockCode.TabIndex = 7
        Me.LblStockCode.Text = "LblStockCode"
        ' CalcCFStampDuty
        Me.CalcCFStampDuty.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CalcCFStampDuty.Location = New System.Drawing.Point(712, 86)
        Me.CalcCFStampDuty.Margin = New Padding(3, 4, 3, 4)
        Me.CalcCFStampDuty.Name = "CalcCFStampDuty"
        Me.CalcCFStampDuty.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.CalcCFStampDuty.Properties.Mask.EditMask = "n2"
        Me.CalcCFStampDuty.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcCFStampDuty.Size = New System.Drawing.Size(110, 22)
        Me.CalcCFStampDuty.TabIndex = 18
        Me.CalcCFStampDuty.Tag = "CF"
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "Enter Stamp Duty"
        Me.DxCF.SetValidationRule(Me.CalcCFStampDuty, ConditionValidationRule4)
        ' LblStampDuty
        Me.LblStampDuty.Appearance.Options.UseTextOptions = True
        Me.LblStampDuty.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LblStampDuty.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LblStampDuty.Location = New System.Drawing.Point(611, 87)
        Me.LblStampDuty.Margin = New Padding(3, 4, 3, 4)
        Me.LblStampDuty.Name = "LblStampDuty"
        Me.LblStampDuty.Size = New System.Drawing.Size(75, 21)
        Me.LblStampDuty.TabIndex = 20
        Me.LblStampDuty.Text = "LblStampDuty"
        ' RadioCFTrnCode
        Me.RadioCFTrnCode.AutoSizeInLayoutControl = True
        Me.RadioCFTrnCode.EditValue = "DO"
        Me.RadioCFTrnCode.Location = New System.Drawing.Point(153, 15)
        Me.RadioCFTrnCode.Margin = New Padding(3, 4, 3, 4)
        Me.RadioCFTrnCode.Name = "RadioCFTrnCode"
        Me.RadioCFTrnCode.Properties.Appearance.BackColor = Color.Transparent
        Me.RadioCFTrnCode.Properties.Appearance.Options.UseBackColor = True
        Me.RadioCFTrnCode.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RadioCFTrnCode.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("DO", "Open"), New DevExpress.XtraEditors.Controls.RadioGroupItem("DC", "Close")})
        Me.RadioCFTrnCode.Size = New System.Drawing.Size(177, 32)
        Me.RadioCFTrnCode.TabIndex = 7
        Me.RadioCFTrnCode.Tag = "CF"
        Me.RadioCFTrnCode.ToolTip = "Select Transaction Code"
        Me.RadioCFTrnCode.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule5.ErrorText = "Please choose a transaction type"
        Me.DxFA.SetValidationRule(Me.RadioCFTrnCode, ConditionValidationRule5)
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.DxCF.SetValidationRule(Me.RadioCFTrnCode, ConditionValidationRule6)
        ' LblTransactionType
        Me.LblTransactionType.Appearance.Image = My.Resources.Resources.Fendaren_Search_S
        Me.LblTransactionType.Appearance.ImageAlign = ContentAlignment.MiddleRight
        Me.LblTransactionType.Appearance.Options.UseImage = True
        Me.LblTransactionType.Appearance.Options.UseImageAlign = True
        Me.LblTransactionType.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LblTransactionType.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LblTransactionType.Location = New System.Drawing.Point(16, 15)
        Me.LblTransactionType.Margin = New Padding(3, 4, 3, 4)
        Me.LblTransactionType.Name = "LblTransactionType"
        Me.LblTransactionType.Size = New System.Drawing.Size(129, 23)
        Me.LblTransactionType.TabIndex = 8
        Me.LblTransactionType.Text = "LblTransactionType"
        ' CalcCFClearingFee
        Me.CalcCFClearingFee.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CalcCFClearingFee.Location = New System.Drawing.Point(712, 55)
        Me.CalcCFClearingFee.Margin = New Padding(3, 4, 3, 4)
        Me.CalcCFClearingFee.Name = "CalcCFClearingFee"
        Me.CalcCFClearingFee.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.CalcCFClearingFee.Properties.Mask.EditMask = "n2"
        Me.CalcCFClearingFee.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcCFClearingFee.Size = New System.Drawing.Size(110, 22)
        Me.CalcCFClearingFee.TabIndex = 17
        Me.CalcCFClearingFee.Tag = "CF"
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "Enter Clearing Fee"
        Me.DxCF.SetValidationRule(Me.CalcCFClearingFee, ConditionValidationRule7)
        ' LblClearingFee
        Me.LblClearingFee.Appearance.Options.UseTextOptions = True
        Me.LblClearingFee.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LblClearingFee.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LblClearingFee.Location = New System.Drawing.Point(611, 60)
        Me.LblClearingFee.Margin = New Padding(3, 4, 3, 4)
        Me.LblClearingFee.Name = "LblClearingFee"
        Me.LblClearingFee.Size = New System.Drawing.Size(75, 18)
        Me.LblClearingFee.TabIndex = 18
        Me.LblClearingFee.Text = "LblClearingFee"
        ' dtpCFMaturityDate
        Me.dtpCFMaturityDate.EditValue = New Date(3000, 1, 1, 0, 0, 0, 0)
        Me.dtpCFMaturityDate.Location = New System.Drawing.Point(159, 81)
        Me.dtpCFMaturityDate.Margin = New Padding(3, 4, 3, 4)
        Me.dtpCFMaturityDate.Name = "dtpCFMaturityDate"
        Me.dtpCFMaturityDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.dtpCFMaturityDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpCFMaturityDate.Properties.DisplayFormat.FormatString = "dd-MMM-yy"
        Me.dtpCFMaturityDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpCFMaturityDate.Size = New System.Drawing.Size(114, 22)
        Me.dtpCFMaturityDate.TabIndex = 9
        Me.dtpCFMaturityDate.Tag = "CF"
        Me.dtpCFMaturityDate.ToolTip = "Please select maturity date"
        ' LblMaturityDate
        Me.LblMaturityDate.Location = New System.Drawing.Point(16, 85)
        Me.LblMaturityDate.Margin = New Padding(3, 4, 3, 4)
        Me.LblMaturityDate.Name = "LblMaturityDate"
        Me.LblMaturityDate.Size = New System.Drawing.Size(88, 16)
        Me.LblMaturityDate.TabIndex = 14
        Me.LblMaturityDate.Text = "LblMaturityDate"
        ' CalcCFBrokerage
        Me.CalcCFBrokerage.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CalcCFBrokerage.Location = New System.Drawing.Point(712, 23)
        Me.CalcCFBrokerage.Margin = New Padding(3, 4, 3, 4)
        Me.CalcCFBrokerage.Name = "CalcCFBrokerage"
        Me.CalcCFBrokerage.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.CalcCFBrokerage.Properties.Mask.EditMask = "n2"
        Me.CalcCFBrokerage.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcCFBrokerage.Size = New System.Drawing.Size(110, 22)
        Me.CalcCFBrokerage.TabIndex = 16
        Me.CalcCFBrokerage.Tag = "CF"
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "Enter Brokerage Fee"
        Me.DxCF.SetValidationRule(Me.CalcCFBrokerage, ConditionValidationRule8)
        ' LblBrokerageFee
        Me.LblBrokerageFee.Appearance.Options.UseTextOptions = True
        Me.LblBrokerageFee.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LblBrokerageFee.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LblBrokerageFee.Location = New System.Drawing.Point(611, 26)
        Me.LblBrokerageFee.Margin = New Padding(3, 4, 3, 4)
        Me.LblBrokerageFee.Name = "LblBrokerageFee"
        Me.LblBrokerageFee.Size = New System.Drawing.Size(97, 18)
        Me.LblBrokerageFee.TabIndex = 16
        Me.LblBrokerageFee.Text = "LblBrokerageFee"
        ' CalcCFUnitFaceValue
        Me.CalcCFUnitFaceValue.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CalcCFUnitFaceValue.Location = New System.Drawing.Point(453, 22)
        Me.CalcCFUnitFaceValue.Margin = New Padding(3, 4, 3, 4)
        Me.CalcCFUnitFaceValue.Name = "CalcCFUnitFaceValue"
        Me.CalcCFUnitFaceValue.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        Me.CalcCFUnitFaceValue.Properties.Appearance.Options.UseBackColor = True
        Me.CalcCFUnitFaceValue.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.CalcCFUnitFaceValue.Properties.Mask.EditMask = "n2"
        Me.CalcCFUnitFaceValue.Properties.Precision = 0
        Me.CalcCFUnitFaceValue.Size = New System.Drawing.Size(141, 22)
        Me.CalcCFUnitFaceValue.TabIndex = 11
        Me.CalcCFUnitFaceValue.Tag = "CF"
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule9.ErrorText = "Enter Unit Face Value"
        ConditionValidationRule9.Value1 = 0
        Me.DxCF.SetValidationRule(Me.CalcCFUnitFaceValue, ConditionValidationRule9)
        ' LblQuantity
        Me.LblQuantity.Location = New System.Drawing.Point(362, 26)
        Me.LblQuantity.Margin = New Padding(3, 4, 3, 4)
        Me.LblQuantity.Name = "LblQuantity"
        Me.LblQuantity.Size = New System.Drawing.Size(63, 16)
        Me.LblQuantity.TabIndex = 7
        Me.LblQuantity.Text = "LblQuantity"
        ' CalcCFCostPrice
        Me.CalcCFCostPrice.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CalcCFCostPrice.Location = New System.Drawing.Point(453, 86)
        Me.CalcCFCostPrice.Margin = New Padding(3, 4, 3, 4)
        Me.CalcCFCostPrice.Name = "CalcCFCostPrice"
        Me.CalcCFCostPrice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.CalcCFCostPrice.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcCFCostPrice.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcCFCostPrice.Properties.Mask.EditMask = "n12"
        Me.CalcCFCostPrice.Properties.Precision = 20
        Me.CalcCFCostPrice.Size = New System.Drawing.Size(141, 22)
        Me.CalcCFCostPrice.TabIndex = 14
        Me.CalcCFCostPrice.Tag = "CF"
        ConditionValidationRule10.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule10.ErrorText = "This value is not valid"
        Me.DxCF.SetValidationRule(Me.CalcCFCostPrice, ConditionValidationRule10)
        ' LblPrice
        Me.LblPrice.Location = New System.Drawing.Point(362, 90)
        Me.LblPrice.Margin = New Padding(3, 4, 3, 4)
        Me.LblPrice.Name = "LblPrice"
        Me.LblPrice.Size = New System.Drawing.Size(44, 16)
        Me.LblPrice.TabIndex = 9
        Me.LblPrice.Text = "LblPrice"
        ' CalcCFOpenPrice
        Me.CalcCFOpenPrice.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CalcCFOpenPrice.Location = New System.Drawing.Point(453, 54)
        Me.CalcCFOpenPrice.Margin = New Padding(3, 4, 3, 4)
        Me.CalcCFOpenPrice.Name = "CalcCFOpenPrice"
        Me.CalcCFOpenPrice.Properties.Appearance.BackColor = Color.White
        Me.CalcCFOpenPrice.Properties.Appearance.Options.UseBackColor = True
        Me.CalcCFOpenPrice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.CalcCFOpenPrice.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.None
        Me.CalcCFOpenPrice.Properties.Mask.EditMask = "n11"
        Me.CalcCFOpenPrice.Properties.Precision = 10
        Me.CalcCFOpenPrice.Size = New System.Drawing.Size(141, 22)
        Me.CalcCFOpenPrice.TabIndex = 13
        Me.CalcCFOpenPrice.Tag = "CF"
        ConditionValidationRule11.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule11.ErrorText = "Enter Open price"
        Me.DxCF.SetValidationRule(Me.CalcCFOpenPrice, ConditionValidationRule11)
        ConditionValidationRule12.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule12.ErrorText = "Enter Open Price"
        Me.DxCFDO.SetValidationRule(Me.CalcCFOpenPrice, ConditionValidationRule12)
        ' CalcCFExRate
        Me.CalcCFExRate.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.CalcCFExRate.Location = New System.Drawing.Point(453, 114)
        Me.CalcCFExRate.Margin = New Padding(3, 4, 3, 4)
        Me.CalcCFExRate.Name = "CalcCFExRate"
        Me.CalcCFExRate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.CalcCFExRate.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        Me.CalcCFExRate.Properties.Appearance.Options.UseBackColor = True
        Me.CalcCFExRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.CalcCFExRate.Properties.Mask.EditMask = "n15"
        Me.CalcCFExRate.Properties.Precision = 15
        Me.CalcCFExRate.Size = New System.Drawing.Size(141, 22)
        Me.CalcCFExRate.TabIndex = 15
        Me.CalcCFExRate.Tag = "CF"
        ConditionValidationRule13.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule13.ErrorText = "Enter Exchange rate"
        ConditionValidationRule13.Value1 = 0
        Me.DxCF.SetValidationRule(Me.CalcCFExRate, ConditionValidationRule13)
        ' LblOpenRefPrice
        Me.LblOpenRefPrice.Appearance.Options.UseTextOptions = True
        Me.LblOpenRefPrice.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LblOpenRefPrice.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LblOpenRefPrice.Location = New System.Drawing.Point(362, 57)
        Me.LblOpenRefPrice.Margin = New Padding(3, 4, 3, 4)
        Me.LblOpenRefPrice.Name = "LblOpenRefPrice"
        Me.LblOpenRefPrice.Size = New System.Drawing.Size(97, 20)
        Me.LblOpenRefPrice.TabIndex = 8
        Me.LblOpenRefPrice.Text = "LblOpenRefPrice"
        ' LblExchangeRate
        Me.LblExchangeRate.Appearance.Options.UseTextOptions = True
        Me.LblExchangeRate.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LblExchangeRate.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LblExchangeRate.Location = New System.Drawing.Point(362, 116)
        Me.LblExchangeRate.Margin = New Padding(3, 4, 3, 4)
        Me.LblExchangeRate.Name = "LblExchangeRate"
        Me.LblExchangeRate.Size = New System.Drawing.Size(99, 18)
        Me.LblExchangeRate.TabIndex = 10
        Me.LblExchangeRate.Text = "LblExchangeRate"
        ' TPDFA
        Me.TPDFA.Controls.Add(Me.PanelControl2)
        Me.TPDFA.Controls.Add(Me.RadioFALongShort)
        Me.TPDFA.Controls.Add(Me.LabelControl82)
        Me.TPDFA.Controls.Add(Me.CalcFACust)
        Me.TPDFA.Controls.Add(Me.LabelControl40)
        Me.TPDFA.Controls.Add(Me.CalcFAStamp)
        Me.TPDFA.Controls.Add(Me.LabelControl41)
        Me.TPDFA.Controls.Add(Me.CalcFAClearing)
        Me.TPDFA.Controls.Add(Me.LabelControl42)
        Me.TPDFA.Controls.Add(Me.CalcFABrokerage)
        Me.TPDFA.Controls.Add(Me.LabelControl43)
        Me.TPDFA.Controls.Add(Me.CalcFAExRate)
        Me.TPDFA.Controls.Add(Me.LabelControl44)
        Me.TPDFA.Controls.Add(Me.calcFAUnitFaceValue)
        Me.TPDFA.Controls.Add(Me.LabelControl34)
        Me.TPDFA.Controls.Add(Me.CalcFACostPrice)
        Me.TPDFA.Controls.Add(Me.LabelControl35)
        Me.TPDFA.Controls.Add(Me.CalcFAOpenPrice)
        Me.TPDFA.Controls.Add(Me.LabelControl36)
        Me.TPDFA.Controls.Add(Me.cmbFAStockCode)
        Me.TPDFA.Controls.Add(Me.LabelControl31)
        Me.TPDFA.Controls.Add(Me.RadioFATrnCode)
        Me.TPDFA.Controls.Add(Me.LabelControl32)
        Me.TPDFA.Controls.Add(Me.dtpFAMaturityDate)
        Me.TPDFA.Controls.Add(Me.LabelControl33)
        Me.TPDFA.Margin = New Padding(3, 4, 3, 4)
        Me.TPDFA.Name = "TPDFA"
        Me.TPDFA.ShowCloseButton = DevExpress.Utils.DefaultBoolean.False
        Me.TPDFA.Size = New System.Drawing.Size(1270, 230)
        Me.TPDFA.Tag = "FA"
        Me.TPDFA.Text = "Futures"
        ' PanelControl2
        Me.PanelControl2.Controls.Add(Me.btnFABreachDetail)
        Me.PanelControl2.Controls.Add(Me.btnFAAdd)
        Me.PanelControl2.Controls.Add(Me.btnFAClear)
        Me.PanelControl2.Controls.Add(Me.btnFASearch)
        Me.PanelControl2.Dock = DockStyle.Right
        Me.PanelControl2.Location = New System.Drawing.Point(1160, 0)
        Me.PanelControl2.Margin = New Padding(3, 4, 3, 4)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(110, 230)
        Me.PanelControl2.TabIndex = 43
        ' btnFABreachDetail
        Me.btnFABreachDetail.Dock = DockStyle.Top
        Me.btnFABreachDetail.Enabled = False
        Me.btnFABreachDetail.ImageOptions.Image = My.Resources.Resources.Calculator
        Me.btnFABreachDetail.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnFABreachDetail.Location = New System.Drawing.Point(2, 133)
        Me.btnFABreachDetail.Margin = New Padding(3, 4, 3, 4)
        Me.btnFABreachDetail.Name = "btnFABreachDetail"
        Me.btnFABreachDetail.Size = New System.Drawing.Size(106, 44)
        Me.btnFABreachDetail.TabIndex = 28
        Me.btnFABreachDetail.Tag = "FA"
        Me.btnFABreachDetail.Text = "lblBreach"
        ' btnFAAdd
        Me.btnFAAdd.Dock = DockStyle.Top
        Me.btnFAAdd.ImageOptions.Image = My.Resources.Resources.Fendaren_Add
        Me.btnFAAdd.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnFAAdd.Location = New System.Drawing.Point(2, 89)
        Me.btnFAAdd.Margin = New Padding(3, 4, 3, 4)
        Me.btnFAAdd.Name = "btnFAAdd"
        Me.btnFAAdd.Size = New System.Drawing.Size(106, 44)
        Me.btnFAAdd.TabIndex = 23
        Me.btnFAAdd.Tag = "FA"
        Me.btnFAAdd.Text = "lblAdd"
        ' btnFAClear
        Me.btnFAClear.Dock = DockStyle.Top
        Me.btnFAClear.ImageOptions.Image = My.Resources.Resources.Fendaren_Cancel
        Me.btnFAClear.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnFAClear.Location = New System.Drawing.Point(2, 45)
        Me.btnFAClear.Margin = New Padding(3, 4, 3, 4)
        Me.btnFAClear.Name = "btnFAClear"
        Me.btnFAClear.Size = New System.Drawing.Size(106, 44)
        Me.btnFAClear.TabIndex = 27
        Me.btnFAClear.Tag = "FA"
        Me.btnFAClear.Text = "lblCancel"
        ' btnFASearch
        Me.btnFASearch.Dock = DockStyle.Top
        Me.btnFASearch.ImageOptions.Image = My.Resources.Resources.Fendaren_Browse
        Me.btnFASearch.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnFASearch.Location = New System.Drawing.Point(2, 2)
        Me.btnFASearch.Margin = New Padding(3, 4, 3, 4)
        Me.btnFASearch.Name = "btnFASearch"
        Me.btnFASearch.Size = New System.Drawing.Size(106, 43)
        Me.btnFASearch.TabIndex = 26
        Me.btnFASearch.Tag = "FA"
        Me.btnFASearch.Text = "lblSearch"
        ' RadioFALongShort
        Me.RadioFALongShort.AutoSizeInLayoutControl = True
        Me.RadioFALongShort.EditValue = "L"
        Me.RadioFALongShort.Location = New System.Drawing.Point(159, 126)
        Me.RadioFALongShort.Margin = New Padding(3, 4, 3, 4)
        Me.RadioFALongShort.Name = "RadioFALongShort"
        Me.RadioFALongShort.Properties.Appearance.BackColor = Color.Transparent
        Me.RadioFALongShort.Properties.Appearance.Options.UseBackColor = True
        Me.RadioFALongShort.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RadioFALongShort.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("L", "Long"), New DevExpress.XtraEditors.Controls.RadioGroupItem("S", "Short")})
        Me.RadioFALongShort.Size = New System.Drawing.Size(177, 28)
        Me.RadioFALongShort.TabIndex = 41
        Me.RadioFALongShort.Tag = "FA"
        Me.RadioFALongShort.ToolTip = "Select Long/Short"
        Me.RadioFALongShort.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        ConditionValidationRule14.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule14.ErrorText = "Please select long | short"
        Me.DxFA.SetValidationRule(Me.RadioFALongShort, ConditionValidationRule14)
        ' LabelControl82
        Me.LabelControl82.Appearance.ImageAlign = ContentAlignment.MiddleRight
        Me.LabelControl82.Appearance.Options.UseImageAlign = True
        Me.LabelControl82.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl82.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl82.Location = New System.Drawing.Point(16, 124)
        Me.LabelControl82.Margin = New Padding(3, 4, 3, 4)
        Me.LabelControl82.Name = "LabelControl82"
        Me.LabelControl82.Size = New System.Drawing.Size(129, 23)
        Me.LabelControl82.TabIndex = 42
        Me.LabelControl82.Text = "LblLong | Short"
        ' CalcFACust
        Me.CalcFACust.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CalcFACust.Location = New System.Drawing.Point(695, 123)
        Me.CalcFACust.Margin = New Padding(3, 4, 3, 4)
        Me.CalcFACust.Name = "CalcFACust"
        Me.CalcFACust.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.CalcFACust.Properties.Mask.EditMask = "n2"
        Me.CalcFACust.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcFACust.Size = New System.Drawing.Size(107, 22)
        Me.CalcFACust.TabIndex = 38
        Me.CalcFACust.Tag = "FA"
        ConditionValidationRule15.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule15.ErrorText = "Enter Custodian Fee"
        Me.DxFA.SetValidationRule(Me.CalcFACust, ConditionValidationRule15)
        ' LabelControl40
        Me.LabelControl40.Appearance.Options.UseTextOptions = True
        Me.LabelControl40.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl40.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl40.Location = New System.Drawing.Point(596, 124)
        Me.LabelControl40.Margin = New Padding(3, 4, 3, 4)
        Me.LabelControl40.Name = "LabelControl40"
        Me.LabelControl40.Size = New System.Drawing.Size(99, 17)
        Me.LabelControl40.TabIndex = 39
        Me.LabelControl40.Text = "lblCustodian Fee"
        ' CalcFAStamp
        Me.CalcFAStamp.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CalcFAStamp.Location = New System.Drawing.Point(695, 90)
        Me.CalcFAStamp.Margin = New Padding(3, 4, 3, 4)
        Me.CalcFAStamp.Name = "CalcFAStamp"
        Me.CalcFAStamp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.CalcFAStamp.Properties.Mask.EditMask = "n2"
        Me.CalcFAStamp.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcFAStamp.Size = New System.Drawing.Size(107, 22)
        Me.CalcFAStamp.TabIndex = 36
        Me.CalcFAStamp.Tag = "FA"
        ConditionValidationRule16.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule16.ErrorText = "Enter stamp duty"
        Me.DxFA.SetValidationRule(Me.CalcFAStamp, ConditionValidationRule16)
        ' LabelControl41
        Me.LabelControl41.Appearance.Options.UseTextOptions = True
        Me.LabelControl41.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl41.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl41.Location = New System.Drawing.Point(598, 90)
        Me.LabelControl41.Margin = New Padding(3, 4, 3, 4)
        Me.LabelControl41.Name = "LabelControl41"
        Me.LabelControl41.Size = New System.Drawing.Size(75, 21)
        Me.LabelControl41.TabIndex = 37
        Me.LabelControl41.Text = "lblStamp Duty"
        ' CalcFAClearing
        Me.CalcFAClearing.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CalcFAClearing.Location = New System.Drawing.Point(695, 57)
        Me.CalcFAClearing.Margin = New Padding(3, 4, 3, 4)
        Me.CalcFAClearing.Name = "CalcFAClearing"
        Me.CalcFAClearing.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.CalcFAClearing.Properties.Mask.EditMask = "n2"
        Me.CalcFAClearing.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcFAClearing.Size = New System.Drawing.Size(107, 22)
        Me.CalcFAClearing.TabIndex = 34
        Me.CalcFAClearing.Tag = "FA"
        ConditionValidationRule17.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule17.ErrorText = "Enter Clearing Fee"
        Me.DxFA.SetValidationRule(Me.CalcFAClearing, ConditionValidationRule17)
        ' LabelControl42
        Me.LabelControl42.Appearance.Options.UseTextOptions = True
        Me.LabelControl42.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl42.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl42.Location = New System.Drawing.Point(598, 57)
        Me.LabelControl42.Margin = New Padding(3, 4, 3, 4)
        Me.LabelControl42.Name = "LabelControl42"
        Me.LabelControl42.Size = New System.Drawing.Size(75, 18)
        Me.LabelControl42.TabIndex = 35
        Me.LabelControl42.Text = "lblClearing Fee"
        ' CalcFABrokerage
        Me.CalcFABrokerage.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CalcFABrokerage.Location = New System.Drawing.Point(695, 23)
        Me.CalcFABrokerage.Margin = New Padding(3, 4, 3, 4)
        Me.CalcFABrokerage.Name = "CalcFABrokerage"
        Me.CalcFABrokerage.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.CalcFABrokerage.Properties.Mask.EditMask = "n2"
        Me.CalcFABrokerage.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcFABrokerage.Size = New System.Drawing.Size(107, 22)
        Me.CalcFABrokerage.TabIndex = 32
        Me.CalcFABrokerage.Tag = "FA"
        ConditionValidationRule18.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule18.ErrorText = "Enter Brokerage Fee"
        Me.DxFA.SetValidationRule(Me.CalcFABrokerage, ConditionValidationRule18)
        ' LabelControl43
        Me.LabelControl43.Appearance.Options.UseTextOptions = True
        Me.LabelControl43.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl43.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl43.Location = New System.Drawing.Point(598, 22)
        Me.LabelControl43.Margin = New Padding(3, 4, 3, 4)
        Me.LabelControl43.Name = "LabelControl43"
        Me.LabelControl43.Size = New System.Drawing.Size(97, 18)
        Me.LabelControl43.TabIndex = 33
        Me.LabelControl43.Text = "lblBrokerage Fee"
        ' CalcFAExRate
        Me.CalcFAExRate.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.CalcFAExRate.Location = New System.Drawing.Point(455, 123)
        Me.CalcFAExRate.Margin = New Padding(3, 4, 3, 4)
        Me.CalcFAExRate.Name = "CalcFAExRate"
    End Sub
End Class
