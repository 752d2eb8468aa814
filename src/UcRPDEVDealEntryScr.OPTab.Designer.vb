Partial Class UcRPDEVDealEntryScr
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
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
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule8 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule9 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.TPDOP.Controls.Add(Me.CalcOPStrikePrice)
        Me.TPDOP.Controls.Add(Me.lblStrikePrice)
        Me.TPDOP.Controls.Add(Me.lblDigitalBarrier)
        Me.TPDOP.Controls.Add(Me.CalcOPFloorValue)
        Me.TPDOP.Controls.Add(Me.lblFloorValue)
        Me.TPDOP.Controls.Add(Me.CalcOPCapValue)
        Me.TPDOP.Controls.Add(Me.lblCapValue)
        Me.TPDOP.Controls.Add(Me.cmbOPUnderlyingAsset)
        Me.TPDOP.Controls.Add(Me.lblUnderlyingAsset)
        Me.TPDOP.Controls.Add(Me.RadioOPCallPut)
        Me.TPDOP.Controls.Add(Me.LabelControl2)
        Me.TPDOP.Controls.Add(Me.CalcOPWSPrice)
        Me.TPDOP.Controls.Add(Me.CalcOPCalcProfit)
        Me.TPDOP.Controls.Add(Me.lblCalcProfitOpt)
        Me.TPDOP.Controls.Add(Me.lblWSPriceOpt)
        Me.TPDOP.Controls.Add(Me.CalcOPCostPrice)
        Me.TPDOP.Controls.Add(Me.RadioOPLongShort)
        Me.TPDOP.Controls.Add(Me.LabelControl46)
        Me.TPDOP.Controls.Add(Me.PanelControl4)
        Me.TPDOP.Controls.Add(Me.CalcOPCustodian)
        Me.TPDOP.Controls.Add(Me.cmbOPStockCode)
        Me.TPDOP.Controls.Add(Me.LabelControl59)
        Me.TPDOP.Controls.Add(Me.LabelControl60)
        Me.TPDOP.Controls.Add(Me.CalcOPStamp)
        Me.TPDOP.Controls.Add(Me.LabelControl61)
        Me.TPDOP.Controls.Add(Me.RadioOPTrnCode)
        Me.TPDOP.Controls.Add(Me.LabelControl62)
        Me.TPDOP.Controls.Add(Me.CalcOPClearing)
        Me.TPDOP.Controls.Add(Me.LabelControl63)
        Me.TPDOP.Controls.Add(Me.dtpOPMaturityDate)
        Me.TPDOP.Controls.Add(Me.LabelControl64)
        Me.TPDOP.Controls.Add(Me.CalcOPBrokerage)
        Me.TPDOP.Controls.Add(Me.LabelControl65)
        Me.TPDOP.Controls.Add(Me.CalcOPUnitFaceValue)
        Me.TPDOP.Controls.Add(Me.LabelControl66)
        Me.TPDOP.Controls.Add(Me.LabelControl67)
        Me.TPDOP.Controls.Add(Me.CalcOPOpenPrice)
        Me.TPDOP.Controls.Add(Me.CalcOPExRate)
        Me.TPDOP.Controls.Add(Me.LabelControl68)
        Me.TPDOP.Controls.Add(Me.LabelControl69)
        Me.TPDOP.Controls.Add(Me.CmbOPDigitalBarrier)
        Me.TPDOP.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TPDOP.Name = "TPDOP"
        Me.TPDOP.ShowCloseButton = DevExpress.Utils.DefaultBoolean.False
        Me.TPDOP.Size = New System.Drawing.Size(1270, 230)
        Me.TPDOP.Tag = "OP"
        Me.TPDOP.Text = "Options"
        '
        'lblDerType
        '
        Me.lblDerType.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDerType.Appearance.Options.UseImageAlign = True
        Me.lblDerType.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblDerType.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblDerType.Location = New System.Drawing.Point(16, 153)
        Me.lblDerType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblDerType.Name = "lblDerType"
        Me.lblDerType.Size = New System.Drawing.Size(124, 23)
        Me.lblDerType.TabIndex = 83
        Me.lblDerType.Text = "lblDerivativeType"
        '
        'RadioOPDType
        '
        Me.RadioOPDType.AutoSizeInLayoutControl = True
        Me.RadioOPDType.EditValue = "L"
        Me.RadioOPDType.Location = New System.Drawing.Point(153, 150)
        Me.RadioOPDType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioOPDType.Name = "RadioOPDType"
        Me.RadioOPDType.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.RadioOPDType.Properties.Appearance.Options.UseBackColor = True
        Me.RadioOPDType.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RadioOPDType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("E", "European"), New DevExpress.XtraEditors.Controls.RadioGroupItem("A", "American"), New DevExpress.XtraEditors.Controls.RadioGroupItem("B", "Bermudian")})
        Me.RadioOPDType.Properties.NullText = "L"
        Me.RadioOPDType.Properties.Tag = "OP"
        Me.RadioOPDType.Size = New System.Drawing.Size(250, 28)
        Me.RadioOPDType.TabIndex = 18
        Me.RadioOPDType.Tag = "OP"
        Me.RadioOPDType.ToolTip = "Select Long/Short"
        Me.RadioOPDType.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'CalcOPStrikePrice
        '
        Me.CalcOPStrikePrice.Location = New System.Drawing.Point(766, 139)
        Me.CalcOPStrikePrice.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcOPStrikePrice.Name = "CalcOPStrikePrice"
        Me.CalcOPStrikePrice.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CalcOPStrikePrice.Properties.Appearance.Options.UseBackColor = True
        Me.CalcOPStrikePrice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcOPStrikePrice.Properties.Mask.EditMask = "n2"
        Me.CalcOPStrikePrice.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcOPStrikePrice.Properties.NullText = "0"
        Me.CalcOPStrikePrice.Size = New System.Drawing.Size(142, 22)
        Me.CalcOPStrikePrice.TabIndex = 28
        Me.CalcOPStrikePrice.Tag = "OP"
        Me.CalcOPStrikePrice.Visible = False
        '
        'lblStrikePrice
        '
        Me.lblStrikePrice.Location = New System.Drawing.Point(631, 146)
        Me.lblStrikePrice.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblStrikePrice.Name = "lblStrikePrice"
        Me.lblStrikePrice.Size = New System.Drawing.Size(74, 16)
        Me.lblStrikePrice.TabIndex = 72
        Me.lblStrikePrice.Text = "lblStrikePrice"
        Me.lblStrikePrice.Visible = False
        '
        'lblDigitalBarrier
        '
        Me.lblDigitalBarrier.Location = New System.Drawing.Point(631, 112)
        Me.lblDigitalBarrier.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblDigitalBarrier.Name = "lblDigitalBarrier"
        Me.lblDigitalBarrier.Size = New System.Drawing.Size(91, 16)
        Me.lblDigitalBarrier.TabIndex = 70
        Me.lblDigitalBarrier.Text = "lblDigital Barrier"
        '
        'CalcOPFloorValue
        '
        Me.CalcOPFloorValue.Location = New System.Drawing.Point(766, 75)
        Me.CalcOPFloorValue.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcOPFloorValue.Name = "CalcOPFloorValue"
        Me.CalcOPFloorValue.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CalcOPFloorValue.Properties.Appearance.Options.UseBackColor = True
        Me.CalcOPFloorValue.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcOPFloorValue.Properties.Mask.EditMask = "n2"
        Me.CalcOPFloorValue.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcOPFloorValue.Properties.NullText = "0"
        Me.CalcOPFloorValue.Size = New System.Drawing.Size(142, 22)
        Me.CalcOPFloorValue.TabIndex = 26
        Me.CalcOPFloorValue.Tag = "OP"
        '
        'lblFloorValue
        '
        Me.lblFloorValue.Location = New System.Drawing.Point(631, 80)
        Me.lblFloorValue.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblFloorValue.Name = "lblFloorValue"
        Me.lblFloorValue.Size = New System.Drawing.Size(74, 16)
        Me.lblFloorValue.TabIndex = 68
        Me.lblFloorValue.Text = "lblFloorValue"
        '
        'CalcOPCapValue
        '
        Me.CalcOPCapValue.Location = New System.Drawing.Point(766, 41)
        Me.CalcOPCapValue.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcOPCapValue.Name = "CalcOPCapValue"
        Me.CalcOPCapValue.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CalcOPCapValue.Properties.Appearance.Options.UseBackColor = True
        Me.CalcOPCapValue.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcOPCapValue.Properties.Mask.EditMask = "n2"
        Me.CalcOPCapValue.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcOPCapValue.Properties.NullText = "0"
        Me.CalcOPCapValue.Size = New System.Drawing.Size(142, 22)
        Me.CalcOPCapValue.TabIndex = 25
        Me.CalcOPCapValue.Tag = "OP"
        '
        'lblCapValue
        '
        Me.lblCapValue.Location = New System.Drawing.Point(631, 46)
        Me.lblCapValue.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblCapValue.Name = "lblCapValue"
        Me.lblCapValue.Size = New System.Drawing.Size(67, 16)
        Me.lblCapValue.TabIndex = 66
        Me.lblCapValue.Text = "lblCapValue"
        '
        'cmbOPUnderlyingAsset
        '
        Me.cmbOPUnderlyingAsset.Location = New System.Drawing.Point(766, 9)
        Me.cmbOPUnderlyingAsset.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbOPUnderlyingAsset.Name = "cmbOPUnderlyingAsset"
        Me.cmbOPUnderlyingAsset.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbOPUnderlyingAsset.Properties.Appearance.Options.UseBackColor = True
        EditorButtonImageOptions1.EnableTransparency = False
        EditorButtonImageOptions2.EnableTransparency = False
        Me.cmbOPUnderlyingAsset.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "...", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "+", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbOPUnderlyingAsset.Properties.DropDownRows = 8
        Me.cmbOPUnderlyingAsset.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbOPUnderlyingAsset.Properties.HotTrackItems = False
        Me.cmbOPUnderlyingAsset.Properties.NullText = ""
        Me.cmbOPUnderlyingAsset.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbOPUnderlyingAsset.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbOPUnderlyingAsset.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbOPUnderlyingAsset.Size = New System.Drawing.Size(142, 22)
        Me.cmbOPUnderlyingAsset.TabIndex = 24
        Me.cmbOPUnderlyingAsset.Tag = "OP"
        '
        'lblUnderlyingAsset
        '
        Me.lblUnderlyingAsset.Appearance.Image = My.Resources.Resources.Fendaren_Search_S
        Me.lblUnderlyingAsset.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblUnderlyingAsset.Appearance.Options.UseImage = True
        Me.lblUnderlyingAsset.Appearance.Options.UseImageAlign = True
        Me.lblUnderlyingAsset.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblUnderlyingAsset.Location = New System.Drawing.Point(631, 7)
        Me.lblUnderlyingAsset.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblUnderlyingAsset.Name = "lblUnderlyingAsset"
        Me.lblUnderlyingAsset.Size = New System.Drawing.Size(129, 26)
        Me.lblUnderlyingAsset.TabIndex = 64
        Me.lblUnderlyingAsset.Text = "lblUnderlying Asset"
        '
        'RadioOPCallPut
        '
        Me.RadioOPCallPut.AutoSizeInLayoutControl = True
        Me.RadioOPCallPut.EditValue = "L"
        Me.RadioOPCallPut.Location = New System.Drawing.Point(152, 98)
        Me.RadioOPCallPut.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioOPCallPut.Name = "RadioOPCallPut"
        Me.RadioOPCallPut.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.RadioOPCallPut.Properties.Appearance.Options.UseBackColor = True
        Me.RadioOPCallPut.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RadioOPCallPut.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("Call", "Call"), New DevExpress.XtraEditors.Controls.RadioGroupItem("Put", "Put")})
        Me.RadioOPCallPut.Properties.NullText = "L"
        Me.RadioOPCallPut.Properties.Tag = "OP"
        Me.RadioOPCallPut.Size = New System.Drawing.Size(177, 27)
        Me.RadioOPCallPut.TabIndex = 16
        Me.RadioOPCallPut.Tag = "OP"
        Me.RadioOPCallPut.ToolTip = "Select Call/Put"
        Me.RadioOPCallPut.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelControl2.Appearance.Options.UseImageAlign = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl2.Location = New System.Drawing.Point(16, 100)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(129, 23)
        Me.LabelControl2.TabIndex = 62
        Me.LabelControl2.Text = "lblCall |Put"
        '
        'CalcOPWSPrice
        '
        Me.CalcOPWSPrice.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CalcOPWSPrice.Location = New System.Drawing.Point(497, 139)
        Me.CalcOPWSPrice.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcOPWSPrice.Name = "CalcOPWSPrice"
        Me.CalcOPWSPrice.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcOPWSPrice.Properties.Appearance.Options.UseBackColor = True
        Me.CalcOPWSPrice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcOPWSPrice.Properties.Mask.EditMask = "n12"
        Me.CalcOPWSPrice.Size = New System.Drawing.Size(108, 22)
        Me.CalcOPWSPrice.TabIndex = 23
        Me.CalcOPWSPrice.Tag = "OP"
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.DxOP.SetValidationRule(Me.CalcOPWSPrice, ConditionValidationRule1)
        Me.CalcOPWSPrice.Visible = False
        '
        'CalcOPCalcProfit
        '
        Me.CalcOPCalcProfit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CalcOPCalcProfit.Location = New System.Drawing.Point(1018, 139)
        Me.CalcOPCalcProfit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcOPCalcProfit.Name = "CalcOPCalcProfit"
        Me.CalcOPCalcProfit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcOPCalcProfit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcOPCalcProfit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcOPCalcProfit.Properties.Mask.EditMask = "n12"
        Me.CalcOPCalcProfit.Properties.Precision = 20
        Me.CalcOPCalcProfit.Size = New System.Drawing.Size(115, 22)
        Me.CalcOPCalcProfit.TabIndex = 33
        Me.CalcOPCalcProfit.Tag = "CF"
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.DxCF.SetValidationRule(Me.CalcOPCalcProfit, ConditionValidationRule2)
        Me.CalcOPCalcProfit.Visible = False
        '
        'lblCalcProfitOpt
        '
        Me.lblCalcProfitOpt.Location = New System.Drawing.Point(931, 145)
        Me.lblCalcProfitOpt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblCalcProfitOpt.Name = "lblCalcProfitOpt"
        Me.lblCalcProfitOpt.Size = New System.Drawing.Size(70, 16)
        Me.lblCalcProfitOpt.TabIndex = 58
        Me.lblCalcProfitOpt.Text = "LblCalcProfit"
        Me.lblCalcProfitOpt.Visible = False
        '
        'lblWSPriceOpt
        '
        Me.lblWSPriceOpt.Location = New System.Drawing.Point(406, 145)
        Me.lblWSPriceOpt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblWSPriceOpt.Name = "lblWSPriceOpt"
        Me.lblWSPriceOpt.Size = New System.Drawing.Size(61, 16)
        Me.lblWSPriceOpt.TabIndex = 56
        Me.lblWSPriceOpt.Text = "lblWSPrice"
        Me.lblWSPriceOpt.Visible = False
        '
        'CalcOPCostPrice
        '
        Me.CalcOPCostPrice.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CalcOPCostPrice.Location = New System.Drawing.Point(497, 75)
        Me.CalcOPCostPrice.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcOPCostPrice.Name = "CalcOPCostPrice"
        Me.CalcOPCostPrice.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcOPCostPrice.Properties.Appearance.Options.UseBackColor = True
        Me.CalcOPCostPrice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcOPCostPrice.Properties.Mask.EditMask = "n12"
        Me.CalcOPCostPrice.Size = New System.Drawing.Size(108, 22)
        Me.CalcOPCostPrice.TabIndex = 21
        Me.CalcOPCostPrice.Tag = "OP"
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.DxOP.SetValidationRule(Me.CalcOPCostPrice, ConditionValidationRule3)
        '
        'RadioOPLongShort
        '
        Me.RadioOPLongShort.AutoSizeInLayoutControl = True
        Me.RadioOPLongShort.EditValue = "L"
        Me.RadioOPLongShort.Location = New System.Drawing.Point(153, 124)
        Me.RadioOPLongShort.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioOPLongShort.Name = "RadioOPLongShort"
        Me.RadioOPLongShort.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.RadioOPLongShort.Properties.Appearance.Options.UseBackColor = True
        Me.RadioOPLongShort.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RadioOPLongShort.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("L", "Long"), New DevExpress.XtraEditors.Controls.RadioGroupItem("S", "Short")})
        Me.RadioOPLongShort.Properties.NullText = "L"
        Me.RadioOPLongShort.Properties.Tag = "OP"
        Me.RadioOPLongShort.Size = New System.Drawing.Size(177, 26)
        Me.RadioOPLongShort.TabIndex = 17
        Me.RadioOPLongShort.Tag = "OP"
        Me.RadioOPLongShort.ToolTip = "Select Long/Short"
        Me.RadioOPLongShort.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'LabelControl46
        '
        Me.LabelControl46.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelControl46.Appearance.Options.UseImageAlign = True
        Me.LabelControl46.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl46.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl46.Location = New System.Drawing.Point(16, 124)
        Me.LabelControl46.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl46.Name = "LabelControl46"
        Me.LabelControl46.Size = New System.Drawing.Size(129, 23)
        Me.LabelControl46.TabIndex = 50
        Me.LabelControl46.Text = "lblLong |Short"
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.btnOPBreachDetail)
        Me.PanelControl4.Controls.Add(Me.btnOPAdd)
        Me.PanelControl4.Controls.Add(Me.btnOPClear)
        Me.PanelControl4.Controls.Add(Me.btnOPSearch)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl4.Location = New System.Drawing.Point(1160, 0)
        Me.PanelControl4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(110, 230)
        Me.PanelControl4.TabIndex = 48
        '
        'btnOPBreachDetail
        '
        Me.btnOPBreachDetail.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnOPBreachDetail.ImageOptions.Image = My.Resources.Resources.Calculator
        Me.btnOPBreachDetail.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnOPBreachDetail.Location = New System.Drawing.Point(2, 133)
        Me.btnOPBreachDetail.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnOPBreachDetail.Name = "btnOPBreachDetail"
        Me.btnOPBreachDetail.Size = New System.Drawing.Size(106, 44)
        Me.btnOPBreachDetail.TabIndex = 46
        Me.btnOPBreachDetail.Tag = "OP"
        Me.btnOPBreachDetail.Text = "lblBreach"
        '
        'btnOPAdd
        '
        Me.btnOPAdd.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnOPAdd.ImageOptions.Image = My.Resources.Resources.Fendaren_Add
        Me.btnOPAdd.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnOPAdd.Location = New System.Drawing.Point(2, 89)
        Me.btnOPAdd.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnOPAdd.Name = "btnOPAdd"
        Me.btnOPAdd.Size = New System.Drawing.Size(106, 44)
        Me.btnOPAdd.TabIndex = 45
        Me.btnOPAdd.Tag = "OP"
        Me.btnOPAdd.Text = "lblAdd"
        '
        'btnOPClear
        '
        Me.btnOPClear.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnOPClear.ImageOptions.Image = My.Resources.Resources.Fendaren_Cancel
        Me.btnOPClear.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnOPClear.Location = New System.Drawing.Point(2, 45)
        Me.btnOPClear.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnOPClear.Name = "btnOPClear"
        Me.btnOPClear.Size = New System.Drawing.Size(106, 44)
        Me.btnOPClear.TabIndex = 44
        Me.btnOPClear.Tag = "OP"
        Me.btnOPClear.Text = "lblCancel"
        '
        'btnOPSearch
        '
        Me.btnOPSearch.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnOPSearch.ImageOptions.Image = My.Resources.Resources.Fendaren_Browse
        Me.btnOPSearch.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnOPSearch.Location = New System.Drawing.Point(2, 2)
        Me.btnOPSearch.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnOPSearch.Name = "btnOPSearch"
        Me.btnOPSearch.Size = New System.Drawing.Size(106, 43)
        Me.btnOPSearch.TabIndex = 43
        Me.btnOPSearch.Tag = "OP"
        Me.btnOPSearch.Text = "lblSearch"
        '
        'CalcOPCustodian
        '
        Me.CalcOPCustodian.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CalcOPCustodian.Location = New System.Drawing.Point(1018, 110)
        Me.CalcOPCustodian.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcOPCustodian.Name = "CalcOPCustodian"
        Me.CalcOPCustodian.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcOPCustodian.Properties.Mask.EditMask = "###,##0.00;(###,##0.00)"
        Me.CalcOPCustodian.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcOPCustodian.Size = New System.Drawing.Size(115, 22)
        Me.CalcOPCustodian.TabIndex = 32
        Me.CalcOPCustodian.Tag = "OP"
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.DxOP.SetValidationRule(Me.CalcOPCustodian, ConditionValidationRule4)
        '
        'cmbOPStockCode
        '
        Me.cmbOPStockCode.Location = New System.Drawing.Point(153, 42)
        Me.cmbOPStockCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbOPStockCode.Name = "cmbOPStockCode"
        Me.cmbOPStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbOPStockCode.Properties.Appearance.Options.UseBackColor = True
        EditorButtonImageOptions3.EnableTransparency = False
        EditorButtonImageOptions4.EnableTransparency = False
        Me.cmbOPStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "...", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "+", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbOPStockCode.Properties.DropDownRows = 8
        Me.cmbOPStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbOPStockCode.Properties.HotTrackItems = False
        Me.cmbOPStockCode.Properties.NullText = ""
        Me.cmbOPStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbOPStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbOPStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbOPStockCode.Size = New System.Drawing.Size(181, 22)
        Me.cmbOPStockCode.TabIndex = 8
        Me.cmbOPStockCode.Tag = "OP"
        Me.cmbOPStockCode.ToolTip = "Please select stockcode"
        Me.cmbOPStockCode.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Question
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "Enter stock code"
        Me.DxOP.SetValidationRule(Me.cmbOPStockCode, ConditionValidationRule5)
        '
        'LabelControl59
        '
        Me.LabelControl59.Appearance.Options.UseTextOptions = True
        Me.LabelControl59.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl59.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl59.Location = New System.Drawing.Point(931, 111)
        Me.LabelControl59.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl59.Name = "LabelControl59"
        Me.LabelControl59.Size = New System.Drawing.Size(99, 17)
        Me.LabelControl59.TabIndex = 47
        Me.LabelControl59.Text = "lblCustodian Fee"
        '
        'LabelControl60
        '
        Me.LabelControl60.Appearance.Image = My.Resources.Resources.Fendaren_Search_S
        Me.LabelControl60.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelControl60.Appearance.Options.UseImage = True
        Me.LabelControl60.Appearance.Options.UseImageAlign = True
        Me.LabelControl60.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl60.Location = New System.Drawing.Point(16, 43)
        Me.LabelControl60.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl60.Name = "LabelControl60"
        Me.LabelControl60.Size = New System.Drawing.Size(129, 26)
        Me.LabelControl60.TabIndex = 33
        Me.LabelControl60.Text = "lblStock Code"
        '
        'CalcOPStamp
        '
        Me.CalcOPStamp.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CalcOPStamp.Location = New System.Drawing.Point(1018, 78)
        Me.CalcOPStamp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcOPStamp.Name = "CalcOPStamp"
        Me.CalcOPStamp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcOPStamp.Properties.Mask.EditMask = "###,##0.00;(###,##0.00)"
        Me.CalcOPStamp.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcOPStamp.Size = New System.Drawing.Size(115, 22)
        Me.CalcOPStamp.TabIndex = 31
        Me.CalcOPStamp.Tag = "OP"
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.DxOP.SetValidationRule(Me.CalcOPStamp, ConditionValidationRule6)
        '
        'LabelControl61
        '
        Me.LabelControl61.Appearance.Options.UseTextOptions = True
        Me.LabelControl61.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl61.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl61.Location = New System.Drawing.Point(933, 76)
        Me.LabelControl61.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl61.Name = "LabelControl61"
        Me.LabelControl61.Size = New System.Drawing.Size(75, 21)
        Me.LabelControl61.TabIndex = 45
        Me.LabelControl61.Text = "lblStamp Duty"
        '
        'RadioOPTrnCode
        '
        Me.RadioOPTrnCode.AutoSizeInLayoutControl = True
        Me.RadioOPTrnCode.EditValue = "DO"
        Me.RadioOPTrnCode.Location = New System.Drawing.Point(153, 10)
        Me.RadioOPTrnCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioOPTrnCode.Name = "RadioOPTrnCode"
        Me.RadioOPTrnCode.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.RadioOPTrnCode.Properties.Appearance.Options.UseBackColor = True
        Me.RadioOPTrnCode.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RadioOPTrnCode.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("DO", "Open"), New DevExpress.XtraEditors.Controls.RadioGroupItem("DC", "Close")})
        Me.RadioOPTrnCode.Size = New System.Drawing.Size(177, 26)
        Me.RadioOPTrnCode.TabIndex = 7
        Me.RadioOPTrnCode.Tag = "OP"
        Me.RadioOPTrnCode.ToolTip = "Select Transaction Code"
        Me.RadioOPTrnCode.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule7.ErrorText = "Select Transaction Type"
        Me.DxOP.SetValidationRule(Me.RadioOPTrnCode, ConditionValidationRule7)
        '
        'LabelControl62
        '
        Me.LabelControl62.Appearance.Image = My.Resources.Resources.Fendaren_Search_S
        Me.LabelControl62.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelControl62.Appearance.Options.UseImage = True
        Me.LabelControl62.Appearance.Options.UseImageAlign = True
        Me.LabelControl62.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl62.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl62.Location = New System.Drawing.Point(16, 12)
        Me.LabelControl62.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl62.Name = "LabelControl62"
        Me.LabelControl62.Size = New System.Drawing.Size(129, 23)
        Me.LabelControl62.TabIndex = 35
        Me.LabelControl62.Text = "lblTransaction Type"
        '
        'CalcOPClearing
        '
        Me.CalcOPClearing.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CalcOPClearing.Location = New System.Drawing.Point(1018, 42)
        Me.CalcOPClearing.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcOPClearing.Name = "CalcOPClearing"
        Me.CalcOPClearing.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcOPClearing.Properties.Mask.EditMask = "###,##0.00;(###,##0.00)"
        Me.CalcOPClearing.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcOPClearing.Size = New System.Drawing.Size(115, 22)
        Me.CalcOPClearing.TabIndex = 30
        Me.CalcOPClearing.Tag = "OP"
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule8.ErrorText = "This value is not valid"
        Me.DxOP.SetValidationRule(Me.CalcOPClearing, ConditionValidationRule8)
        '
        'LabelControl63
        '
        Me.LabelControl63.Appearance.Options.UseTextOptions = True
        Me.LabelControl63.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl63.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl63.Location = New System.Drawing.Point(933, 43)
        Me.LabelControl63.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl63.Name = "LabelControl63"
        Me.LabelControl63.Size = New System.Drawing.Size(75, 18)
        Me.LabelControl63.TabIndex = 43
        Me.LabelControl63.Text = "lblClearing Fee"
        '
        'dtpOPMaturityDate
        '
        Me.dtpOPMaturityDate.EditValue = New Date(3000, 1, 1, 0, 0, 0, 0)
        Me.dtpOPMaturityDate.Location = New System.Drawing.Point(152, 70)
        Me.dtpOPMaturityDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpOPMaturityDate.Name = "dtpOPMaturityDate"
        Me.dtpOPMaturityDate.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtpOPMaturityDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpOPMaturityDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpOPMaturityDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpOPMaturityDate.Properties.DisplayFormat.FormatString = "dd-MMM-yy"
        Me.dtpOPMaturityDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpOPMaturityDate.Size = New System.Drawing.Size(182, 22)
        Me.dtpOPMaturityDate.TabIndex = 15
        Me.dtpOPMaturityDate.Tag = "OP"
        Me.dtpOPMaturityDate.ToolTip = "Please select maturity date"
        '
        'LabelControl64
        '
        Me.LabelControl64.Location = New System.Drawing.Point(16, 76)
        Me.LabelControl64.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl64.Name = "LabelControl64"
        Me.LabelControl64.Size = New System.Drawing.Size(89, 16)
        Me.LabelControl64.TabIndex = 38
        Me.LabelControl64.Text = "lblMaturity Date"
        '
        'CalcOPBrokerage
        '
        Me.CalcOPBrokerage.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CalcOPBrokerage.Location = New System.Drawing.Point(1018, 10)
        Me.CalcOPBrokerage.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcOPBrokerage.Name = "CalcOPBrokerage"
        Me.CalcOPBrokerage.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcOPBrokerage.Properties.Mask.EditMask = "###,##0.00;(###,##0.00)"
        Me.CalcOPBrokerage.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcOPBrokerage.Size = New System.Drawing.Size(115, 22)
        Me.CalcOPBrokerage.TabIndex = 29
        Me.CalcOPBrokerage.Tag = "OP"
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule9.ErrorText = "This value is not valid"
        Me.DxOP.SetValidationRule(Me.CalcOPBrokerage, ConditionValidationRule9)
        '
        'LabelControl65
        '
        Me.LabelControl65.Appearance.Options.UseTextOptions = True
        Me.LabelControl65.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl65.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl65.Location = New System.Drawing.Point(933, 10)
        Me.LabelControl65.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl65.Name = "LabelControl65"
        Me.LabelControl65.Size = New System.Drawing.Size(97, 18)
        Me.LabelControl65.TabIndex = 40
    End Sub

End Class
