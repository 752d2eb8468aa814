Partial Class UcRPDEVDealEntryScr
    Inherits DevExpress.XtraEditors.XtraUserControl

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule8 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule9 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule10 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.LabelControl65.Text = "lblBrokerage Fee"
        Me.CalcOPUnitFaceValue.Location = New System.Drawing.Point(497, 9)
        Me.CalcOPUnitFaceValue.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcOPUnitFaceValue.Name = "CalcOPUnitFaceValue"
        Me.CalcOPUnitFaceValue.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcOPUnitFaceValue.Properties.Appearance.Options.UseBackColor = True
        Me.CalcOPUnitFaceValue.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CalcOPUnitFaceValue.Properties.Mask.EditMask = "n2"
        Me.CalcOPUnitFaceValue.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcOPUnitFaceValue.Properties.NullText = "0"
        Me.CalcOPUnitFaceValue.Size = New System.Drawing.Size(108, 22)
        Me.CalcOPUnitFaceValue.TabIndex = 19
        Me.CalcOPUnitFaceValue.Tag = "OP"
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule1.ErrorText = "This value is not valid"
        ConditionValidationRule1.Value1 = 0
        Me.DxOP.SetValidationRule(Me.CalcOPUnitFaceValue, ConditionValidationRule1)
        Me.LabelControl66.Location = New System.Drawing.Point(407, 12)
        Me.LabelControl66.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl66.Name = "LabelControl66"
        Me.LabelControl66.Size = New System.Drawing.Size(60, 16)
        Me.LabelControl66.TabIndex = 32
        Me.LabelControl66.Text = "lblQuantity"
        Me.LabelControl67.Location = New System.Drawing.Point(407, 79)
        Me.LabelControl67.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl67.Name = "LabelControl67"
        Me.LabelControl67.Size = New System.Drawing.Size(41, 16)
        Me.LabelControl67.TabIndex = 36
        Me.LabelControl67.Text = "lblPrice"
        Me.CalcOPOpenPrice.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CalcOPOpenPrice.Location = New System.Drawing.Point(497, 41)
        Me.CalcOPOpenPrice.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcOPOpenPrice.Name = "CalcOPOpenPrice"
        Me.CalcOPOpenPrice.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CalcOPOpenPrice.Properties.Appearance.Options.UseBackColor = True
        Me.CalcOPOpenPrice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CalcOPOpenPrice.Properties.Mask.EditMask = "n12"
        Me.CalcOPOpenPrice.Size = New System.Drawing.Size(108, 22)
        Me.CalcOPOpenPrice.TabIndex = 20
        Me.CalcOPOpenPrice.Tag = "OP"
        Me.CalcOPExRate.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.CalcOPExRate.Location = New System.Drawing.Point(497, 107)
        Me.CalcOPExRate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcOPExRate.Name = "CalcOPExRate"
        Me.CalcOPExRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcOPExRate.Properties.Appearance.Options.UseBackColor = True
        Me.CalcOPExRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CalcOPExRate.Properties.Mask.EditMask = "n12"
        Me.CalcOPExRate.Size = New System.Drawing.Size(108, 22)
        Me.CalcOPExRate.TabIndex = 22
        Me.CalcOPExRate.Tag = "OP"
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule2.ErrorText = "This value is not valid"
        ConditionValidationRule2.Value1 = 0
        Me.DxOP.SetValidationRule(Me.CalcOPExRate, ConditionValidationRule2)
        Me.LabelControl68.Appearance.Options.UseTextOptions = True
        Me.LabelControl68.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl68.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl68.Location = New System.Drawing.Point(407, 43)
        Me.LabelControl68.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl68.Name = "LabelControl68"
        Me.LabelControl68.Size = New System.Drawing.Size(97, 20)
        Me.LabelControl68.TabIndex = 34
        Me.LabelControl68.Text = "lblOpen Ref Price"
        Me.LabelControl69.Appearance.Options.UseTextOptions = True
        Me.LabelControl69.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl69.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl69.Location = New System.Drawing.Point(407, 110)
        Me.LabelControl69.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl69.Name = "LabelControl69"
        Me.LabelControl69.Size = New System.Drawing.Size(99, 18)
        Me.LabelControl69.TabIndex = 37
        Me.LabelControl69.Text = "lblExchange Rate"
        Me.CmbOPDigitalBarrier.EditValue = "N/A"
        Me.CmbOPDigitalBarrier.Location = New System.Drawing.Point(766, 107)
        Me.CmbOPDigitalBarrier.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbOPDigitalBarrier.Name = "CmbOPDigitalBarrier"
        Me.CmbOPDigitalBarrier.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbOPDigitalBarrier.Properties.Appearance.Options.UseBackColor = True
        Me.CmbOPDigitalBarrier.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CmbOPDigitalBarrier.Properties.DropDownRows = 3
        Me.CmbOPDigitalBarrier.Properties.Items.AddRange(New Object() {"DI", "DO", "N/A"})
        Me.CmbOPDigitalBarrier.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbOPDigitalBarrier.Size = New System.Drawing.Size(142, 22)
        ToolTipTitleItem1.Text = "Counter Party"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "The opposite site of the trade carried out."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.CmbOPDigitalBarrier.SuperTip = SuperToolTip1
        Me.CmbOPDigitalBarrier.TabIndex = 27
        Me.CmbOPDigitalBarrier.ToolTip = "Please select broker code"
        Me.TPIRS.Controls.Add(Me.grdCashFlow)
        Me.TPIRS.Controls.Add(Me.CalcRSExRate)
        Me.TPIRS.Controls.Add(Me.LabelControl75)
        Me.TPIRS.Controls.Add(Me.LabelControl71)
        Me.TPIRS.Controls.Add(Me.cmbRSCPCode)
        Me.TPIRS.Controls.Add(Me.CalcRSFloatRate)
        Me.TPIRS.Controls.Add(Me.LabelControl70)
        Me.TPIRS.Controls.Add(Me.CalcRSFixRate)
        Me.TPIRS.Controls.Add(Me.LabelControl58)
        Me.TPIRS.Controls.Add(Me.PanelControl6)
        Me.TPIRS.Controls.Add(Me.LabelControl78)
        Me.TPIRS.Controls.Add(Me.LabelControl79)
        Me.TPIRS.Controls.Add(Me.RadioRSLongShort)
        Me.TPIRS.Controls.Add(Me.LabelControl56)
        Me.TPIRS.Controls.Add(Me.cmbRSStockCode)
        Me.TPIRS.Controls.Add(Me.RadioRSTrnCode)
        Me.TPIRS.Controls.Add(Me.dtpRSMaturityDate)
        Me.TPIRS.Controls.Add(Me.LabelControl72)
        Me.TPIRS.Controls.Add(Me.CalcRSUnitFaceValue)
        Me.TPIRS.Controls.Add(Me.LabelControl74)
        Me.TPIRS.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TPIRS.Name = "TPIRS"
        Me.TPIRS.PageVisible = False
        Me.TPIRS.Size = New System.Drawing.Size(1270, 230)
        Me.TPIRS.Text = "Interest Rate Swap"
        Me.grdCashFlow.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grdCashFlow.Location = New System.Drawing.Point(554, 10)
        Me.grdCashFlow.MainView = Me.GridView2
        Me.grdCashFlow.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grdCashFlow.Name = "grdCashFlow"
        Me.grdCashFlow.Size = New System.Drawing.Size(586, 169)
        Me.grdCashFlow.TabIndex = 88
        Me.grdCashFlow.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn5, Me.GridColumn6, Me.GridColumn4, Me.GridColumn7, Me.GridColumn8})
        Me.GridView2.DetailHeight = 431
        Me.GridView2.GridControl = Me.grdCashFlow
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridColumn1.Caption = "fNo"
        Me.GridColumn1.FieldName = "CashFlowNo"
        Me.GridColumn1.MinWidth = 23
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 37
        Me.GridColumn2.Caption = "fLCD"
        Me.GridColumn2.DisplayFormat.FormatString = "dd-MMM-yy"
        Me.GridColumn2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn2.FieldName = "dtLCD"
        Me.GridColumn2.MinWidth = 23
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 68
        Me.GridColumn3.Caption = "fNCD"
        Me.GridColumn3.DisplayFormat.FormatString = "dd-MMM-yy"
        Me.GridColumn3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn3.FieldName = "dtNCD"
        Me.GridColumn3.MinWidth = 23
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        Me.GridColumn3.Width = 68
        Me.GridColumn5.Caption = "fFix Rate"
        Me.GridColumn5.DisplayFormat.FormatString = "n4"
        Me.GridColumn5.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn5.FieldName = "fFixRate"
        Me.GridColumn5.MinWidth = 23
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 3
        Me.GridColumn5.Width = 70
        Me.GridColumn6.Caption = "fFloat Rate"
        Me.GridColumn6.DisplayFormat.FormatString = "n4"
        Me.GridColumn6.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn6.FieldName = "fFloatRate"
        Me.GridColumn6.MinWidth = 23
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 4
        Me.GridColumn6.Width = 71
        Me.GridColumn4.Caption = "fAmount"
        Me.GridColumn4.DisplayFormat.FormatString = "n2"
        Me.GridColumn4.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn4.FieldName = "mnCashFlow"
        Me.GridColumn4.MinWidth = 23
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 5
        Me.GridColumn4.Width = 76
        Me.GridColumn7.Caption = "fImplied CF"
        Me.GridColumn7.DisplayFormat.FormatString = "n2"
        Me.GridColumn7.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn7.FieldName = "ImpCashFlow"
        Me.GridColumn7.MinWidth = 23
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 6
        Me.GridColumn7.Width = 84
        Me.GridColumn8.Caption = "fValuation"
        Me.GridColumn8.DisplayFormat.FormatString = "n2"
        Me.GridColumn8.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn8.FieldName = "ValnCashFlow"
        Me.GridColumn8.MinWidth = 23
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 7
        Me.GridColumn8.Width = 87
        Me.CalcRSExRate.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.CalcRSExRate.Location = New System.Drawing.Point(420, 106)
        Me.CalcRSExRate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcRSExRate.Name = "CalcRSExRate"
        Me.CalcRSExRate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.CalcRSExRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcRSExRate.Properties.Appearance.Options.UseBackColor = True
        Me.CalcRSExRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CalcRSExRate.Properties.Mask.EditMask = "n5"
        Me.CalcRSExRate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcRSExRate.Size = New System.Drawing.Size(114, 22)
        ToolTipTitleItem2.Text = "Exchange Rate"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "The exchange rate used for different settlement currency"
        ToolTipTitleItem3.LeftIndent = 6
        ToolTipTitleItem3.Text = "Default value = 1.0000"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        Me.CalcRSExRate.SuperTip = SuperToolTip2
        Me.CalcRSExRate.TabIndex = 85
        Me.CalcRSExRate.Tag = "RS"
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        ConditionValidationRule3.Value1 = 0
        Me.DxRS.SetValidationRule(Me.CalcRSExRate, ConditionValidationRule3)
        Me.LabelControl75.Appearance.Options.UseTextOptions = True
        Me.LabelControl75.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl75.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl75.Location = New System.Drawing.Point(330, 110)
        Me.LabelControl75.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl75.Name = "LabelControl75"
        Me.LabelControl75.Size = New System.Drawing.Size(99, 18)
        Me.LabelControl75.TabIndex = 86
        Me.LabelControl75.Text = "lblExchange Rate"
        Me.LabelControl71.Appearance.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Search_S
        Me.LabelControl71.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelControl71.Appearance.Options.UseImage = True
        Me.LabelControl71.Appearance.Options.UseImageAlign = True
        Me.LabelControl71.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl71.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl71.Location = New System.Drawing.Point(16, 106)
        Me.LabelControl71.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl71.Name = "LabelControl71"
        Me.LabelControl71.Size = New System.Drawing.Size(129, 23)
        Me.LabelControl71.TabIndex = 84
        Me.LabelControl71.Text = "lblCounter Party"
        Me.cmbRSCPCode.Location = New System.Drawing.Point(160, 106)
        Me.cmbRSCPCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbRSCPCode.Name = "cmbRSCPCode"
        Me.cmbRSCPCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbRSCPCode.Properties.Appearance.Options.UseBackColor = True
        EditorButtonImageOptions1.EnableTransparency = False
        Me.cmbRSCPCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "...", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.cmbRSCPCode.Properties.DropDownRows = 8
        Me.cmbRSCPCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbRSCPCode.Properties.HotTrackItems = False
        Me.cmbRSCPCode.Properties.NullText = ""
        Me.cmbRSCPCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbRSCPCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbRSCPCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbRSCPCode.Size = New System.Drawing.Size(157, 22)
        ToolTipTitleItem4.Text = "Counter Party"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "The opposite site of the trade carried out."
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.cmbRSCPCode.SuperTip = SuperToolTip3
        Me.cmbRSCPCode.TabIndex = 80
        Me.cmbRSCPCode.ToolTip = "Please select broker code"
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.DxRS.SetValidationRule(Me.cmbRSCPCode, ConditionValidationRule4)
        Me.CalcRSFloatRate.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CalcRSFloatRate.Location = New System.Drawing.Point(420, 75)
        Me.CalcRSFloatRate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcRSFloatRate.Name = "CalcRSFloatRate"
        Me.CalcRSFloatRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcRSFloatRate.Properties.Appearance.Options.UseBackColor = True
        Me.CalcRSFloatRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CalcRSFloatRate.Properties.Mask.EditMask = "n4"
        Me.CalcRSFloatRate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcRSFloatRate.Size = New System.Drawing.Size(114, 22)
        ToolTipTitleItem5.Text = "Float Rate"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "IRS float rate as at trade date"
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.CalcRSFloatRate.SuperTip = SuperToolTip4
        Me.CalcRSFloatRate.TabIndex = 78
        Me.CalcRSFloatRate.Tag = "RS"
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.DxRS.SetValidationRule(Me.CalcRSFloatRate, ConditionValidationRule5)
        Me.LabelControl70.Location = New System.Drawing.Point(330, 79)
        Me.LabelControl70.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl70.Name = "LabelControl70"
        Me.LabelControl70.Size = New System.Drawing.Size(71, 16)
        Me.LabelControl70.TabIndex = 79
        Me.LabelControl70.Text = "lblFloat Rate"
        Me.CalcRSFixRate.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CalcRSFixRate.Location = New System.Drawing.Point(420, 43)
        Me.CalcRSFixRate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcRSFixRate.Name = "CalcRSFixRate"
        Me.CalcRSFixRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcRSFixRate.Properties.Appearance.Options.UseBackColor = True
        Me.CalcRSFixRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CalcRSFixRate.Properties.Mask.EditMask = "n4"
        Me.CalcRSFixRate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcRSFixRate.Size = New System.Drawing.Size(114, 22)
        ToolTipTitleItem6.Text = "Fixed Rate"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "IRS preset Fix Rate"
        SuperToolTip5.Items.Add(ToolTipTitleItem6)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.CalcRSFixRate.SuperTip = SuperToolTip5
        Me.CalcRSFixRate.TabIndex = 76
        Me.CalcRSFixRate.Tag = "RS"
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        ConditionValidationRule6.Value1 = 0
        Me.DxRS.SetValidationRule(Me.CalcRSFixRate, ConditionValidationRule6)
        Me.LabelControl58.Location = New System.Drawing.Point(330, 47)
        Me.LabelControl58.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl58.Name = "LabelControl58"
        Me.LabelControl58.Size = New System.Drawing.Size(73, 16)
        Me.LabelControl58.TabIndex = 77
        Me.LabelControl58.Text = "lblFixed Rate"
        Me.PanelControl6.Controls.Add(Me.btnRSBreach)
        Me.PanelControl6.Controls.Add(Me.btnRSAdd)
        Me.PanelControl6.Controls.Add(Me.btnRSClear)
        Me.PanelControl6.Controls.Add(Me.btnRSSearch)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl6.Location = New System.Drawing.Point(1160, 0)
        Me.PanelControl6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(110, 230)
        Me.PanelControl6.TabIndex = 75
        Me.btnRSBreach.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnRSBreach.ImageOptions.Image = Global.ObreRo.My.Resources.Resources.Calculator
        Me.btnRSBreach.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnRSBreach.Location = New System.Drawing.Point(2, 133)
        Me.btnRSBreach.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnRSBreach.Name = "btnRSBreach"
        Me.btnRSBreach.Size = New System.Drawing.Size(106, 44)
        Me.btnRSBreach.TabIndex = 28
        Me.btnRSBreach.Tag = "RS"
        Me.btnRSBreach.Text = "lblBreach"
        Me.btnRSAdd.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnRSAdd.ImageOptions.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Add
        Me.btnRSAdd.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnRSAdd.Location = New System.Drawing.Point(2, 89)
        Me.btnRSAdd.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnRSAdd.Name = "btnRSAdd"
        Me.btnRSAdd.Size = New System.Drawing.Size(106, 44)
        Me.btnRSAdd.TabIndex = 23
        Me.btnRSAdd.Tag = "RS"
        Me.btnRSAdd.Text = "lblAdd"
        Me.btnRSClear.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnRSClear.ImageOptions.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Cancel
        Me.btnRSClear.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnRSClear.Location = New System.Drawing.Point(2, 45)
        Me.btnRSClear.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnRSClear.Name = "btnRSClear"
        Me.btnRSClear.Size = New System.Drawing.Size(106, 44)
        Me.btnRSClear.TabIndex = 27
        Me.btnRSClear.Tag = "RS"
        Me.btnRSClear.Text = "lblCancel"
        Me.btnRSSearch.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnRSSearch.ImageOptions.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Browse
        Me.btnRSSearch.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnRSSearch.Location = New System.Drawing.Point(2, 2)
        Me.btnRSSearch.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnRSSearch.Name = "btnRSSearch"
        Me.btnRSSearch.Size = New System.Drawing.Size(106, 43)
        ToolTipTitleItem7.Text = "Search"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "To search an instrument based on the criterias with the search icon."
        ToolTipTitleItem8.Appearance.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Search_S
        ToolTipTitleItem8.Appearance.Options.UseImage = True
        ToolTipTitleItem8.ImageOptions.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Search_S
        ToolTipTitleItem8.LeftIndent = 6
        ToolTipTitleItem8.Text = ": Search Icon"
        SuperToolTip6.Items.Add(ToolTipTitleItem7)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.Items.Add(ToolTipTitleItem8)
        Me.btnRSSearch.SuperTip = SuperToolTip6
        Me.btnRSSearch.TabIndex = 26
        Me.btnRSSearch.Tag = "RS"
        Me.btnRSSearch.Text = "lblSearch"
        Me.LabelControl78.Appearance.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Search_S
        Me.LabelControl78.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelControl78.Appearance.Options.UseImage = True
        Me.LabelControl78.Appearance.Options.UseImageAlign = True
        Me.LabelControl78.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl78.Location = New System.Drawing.Point(17, 73)
        Me.LabelControl78.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl78.Name = "LabelControl78"
        Me.LabelControl78.Size = New System.Drawing.Size(129, 26)
        Me.LabelControl78.TabIndex = 73
        Me.LabelControl78.Text = "lblStock Code"
        Me.LabelControl79.Appearance.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Search_S
        Me.LabelControl79.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelControl79.Appearance.Options.UseImage = True
        Me.LabelControl79.Appearance.Options.UseImageAlign = True
        Me.LabelControl79.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl79.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl79.Location = New System.Drawing.Point(16, 10)
        Me.LabelControl79.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl79.Name = "LabelControl79"
        Me.LabelControl79.Size = New System.Drawing.Size(129, 23)
        Me.LabelControl79.TabIndex = 74
        Me.LabelControl79.Text = "lblTransaction Type"
        Me.RadioRSLongShort.AutoSizeInLayoutControl = True
        Me.RadioRSLongShort.EditValue = "L"
        Me.RadioRSLongShort.Location = New System.Drawing.Point(159, 130)
        Me.RadioRSLongShort.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioRSLongShort.Name = "RadioRSLongShort"
        Me.RadioRSLongShort.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.RadioRSLongShort.Properties.Appearance.Options.UseBackColor = True
        Me.RadioRSLongShort.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RadioRSLongShort.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("L", "Fixed"), New DevExpress.XtraEditors.Controls.RadioGroupItem("S", "Float")})
        Me.RadioRSLongShort.Properties.NullText = "L"
        Me.RadioRSLongShort.Properties.Tag = "CF"
        Me.RadioRSLongShort.Size = New System.Drawing.Size(140, 32)
        Me.RadioRSLongShort.TabIndex = 71
        Me.RadioRSLongShort.Tag = "RS"
        Me.RadioRSLongShort.ToolTip = "Select Fix/Float"
        Me.RadioRSLongShort.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.DxRS.SetValidationRule(Me.RadioRSLongShort, ConditionValidationRule7)
        Me.LabelControl56.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelControl56.Appearance.Options.UseImageAlign = True
        Me.LabelControl56.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl56.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl56.Location = New System.Drawing.Point(16, 138)
        Me.LabelControl56.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl56.Name = "LabelControl56"
        Me.LabelControl56.Size = New System.Drawing.Size(71, 23)
        Me.LabelControl56.TabIndex = 72
        Me.LabelControl56.Text = "lblFix | Float"
        Me.cmbRSStockCode.Location = New System.Drawing.Point(160, 74)
        Me.cmbRSStockCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbRSStockCode.Name = "cmbRSStockCode"
        Me.cmbRSStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbRSStockCode.Properties.Appearance.Options.UseBackColor = True
        EditorButtonImageOptions2.EnableTransparency = False
        EditorButtonImageOptions3.EnableTransparency = False
        Me.cmbRSStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "...", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "+", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.cmbRSStockCode.Properties.DropDownRows = 8
        Me.cmbRSStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbRSStockCode.Properties.HotTrackItems = False
        Me.cmbRSStockCode.Properties.NullText = ""
        Me.cmbRSStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbRSStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbRSStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbRSStockCode.Size = New System.Drawing.Size(157, 22)
        ToolTipTitleItem9.Text = "Stock Code"
        ToolTipItem7.LeftIndent = 6
        SuperToolTip7.Items.Add(ToolTipTitleItem9)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.cmbRSStockCode.SuperTip = SuperToolTip7
        Me.cmbRSStockCode.TabIndex = 52
        Me.cmbRSStockCode.Tag = "RS"
        Me.cmbRSStockCode.ToolTip = "Please select stockcode"
        Me.cmbRSStockCode.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Question
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        Me.DxRS.SetValidationRule(Me.cmbRSStockCode, ConditionValidationRule8)
        Me.RadioRSTrnCode.AutoSizeInLayoutControl = True
        Me.RadioRSTrnCode.EditValue = "IO"
        Me.RadioRSTrnCode.Location = New System.Drawing.Point(160, 5)
        Me.RadioRSTrnCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioRSTrnCode.Name = "RadioRSTrnCode"
        Me.RadioRSTrnCode.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.RadioRSTrnCode.Properties.Appearance.Options.UseBackColor = True
        Me.RadioRSTrnCode.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RadioRSTrnCode.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("IO", "Open"), New DevExpress.XtraEditors.Controls.RadioGroupItem("IC", "Close"), New DevExpress.XtraEditors.Controls.RadioGroupItem("II", "Settle")})
        Me.RadioRSTrnCode.Size = New System.Drawing.Size(156, 54)
        ToolTipTitleItem10.Text = "Transaction Type"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Open : Opening an IRS" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Settle : Fix the next Fix/Float Rate" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Close : Closing an IRS"
        SuperToolTip8.Items.Add(ToolTipTitleItem10)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.RadioRSTrnCode.SuperTip = SuperToolTip8
        Me.RadioRSTrnCode.TabIndex = 54
        Me.RadioRSTrnCode.Tag = "RS"
        Me.RadioRSTrnCode.ToolTip = "Select Transaction Code"
        Me.RadioRSTrnCode.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule9.ErrorText = "Select Transaction Type"
        Me.DxOP.SetValidationRule(Me.RadioRSTrnCode, ConditionValidationRule9)
        ConditionValidationRule10.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule10.ErrorText = "This value is not valid"
        Me.DxRS.SetValidationRule(Me.RadioRSTrnCode, ConditionValidationRule10)
        Me.dtpRSMaturityDate.EditValue = New Date(2010, 1, 1, 0, 0, 0, 0)
        Me.dtpRSMaturityDate.Location = New System.Drawing.Point(420, 139)
        Me.dtpRSMaturityDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpRSMaturityDate.Name = "dtpRSMaturityDate"
        Me.dtpRSMaturityDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpRSMaturityDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpRSMaturityDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.dtpRSMaturityDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpRSMaturityDate.Properties.DisplayFormat.FormatString = "dd-MMM-yy"
        Me.dtpRSMaturityDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpRSMaturityDate.Size = New System.Drawing.Size(114, 22)
        ToolTipTitleItem11.Text = "Maturity Date"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "The last fix date of the instrument. First fix date will be based on this date." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipTitleItem12.LeftIndent = 6
        ToolTipTitleItem12.Text = "Eg: Maturity Date = 18-Jan-2015" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "     First Fix Date    = 18-Jan-2010"
        SuperToolTip9.Items.Add(ToolTipTitleItem11)
        SuperToolTip9.Items.Add(ToolTipItem9)
        SuperToolTip9.Items.Add(ToolTipTitleItem12)
        Me.dtpRSMaturityDate.SuperTip = SuperToolTip9
        Me.dtpRSMaturityDate.TabIndex = 65
        Me.dtpRSMaturityDate.Tag = "RS"
        Me.dtpRSMaturityDate.ToolTip = "Please select maturity date"
        Me.LabelControl72.Location = New System.Drawing.Point(330, 143)
        Me.LabelControl72.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl72.Name = "LabelControl72"
        Me.LabelControl72.Size = New System.Drawing.Size(89, 16)
        Me.LabelControl72.TabIndex = 61
        Me.LabelControl72.Text = "lblMaturity Date"
        Me.CalcRSUnitFaceValue.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CalcRSUnitFaceValue.Location = New System.Drawing.Point(420, 11)
        Me.CalcRSUnitFaceValue.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcRSUnitFaceValue.Name = "CalcRSUnitFaceValue"
        Me.CalcRSUnitFaceValue.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcRSUnitFaceValue.Properties.Appearance.Options.UseBackColor = True
        Me.CalcRSUnitFaceValue.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CalcRSUnitFaceValue.Properties.Mask.EditMask = "n0"
        Me.CalcRSUnitFaceValue.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcRSUnitFaceValue.Size = New System.Drawing.Size(114, 22)
    End Sub
End Class
