Partial Class UcRPDEVDealEntryScr
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem16 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule8 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule9 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.SCNetProceed.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.SCNetProceed.Caption = "ColNet Proceed"
        Me.SCNetProceed.DisplayFormat.FormatString = "#,##0.00;(#,##0.00)"
        Me.SCNetProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.SCNetProceed.FieldName = "SCNetProceed"
        Me.SCNetProceed.GroupFormat.FormatString = "#,##0.00;(#,##0.00)"
        Me.SCNetProceed.GroupFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.SCNetProceed.MinWidth = 23
        Me.SCNetProceed.Name = "SCNetProceed"
        Me.SCNetProceed.OptionsColumn.AllowEdit = False
        Me.SCNetProceed.Visible = True
        Me.SCNetProceed.VisibleIndex = 18
        Me.SCNetProceed.Width = 57
        Me.MasterBuyID.AppearanceCell.Options.UseTextOptions = True
        Me.MasterBuyID.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.MasterBuyID.AppearanceHeader.Options.UseTextOptions = True
        Me.MasterBuyID.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.MasterBuyID.Caption = "MasterID"
        Me.MasterBuyID.FieldName = "MasterBuyID"
        Me.MasterBuyID.MinWidth = 23
        Me.MasterBuyID.Name = "MasterBuyID"
        Me.MasterBuyID.OptionsColumn.AllowEdit = False
        Me.MasterBuyID.Width = 77
        '
        'gvWSPrice
        '
        Me.gvWSPrice.Caption = "ColWSPrice"
        Me.gvWSPrice.FieldName = "WSPrice"
        Me.gvWSPrice.MinWidth = 23
        Me.gvWSPrice.Name = "gvWSPrice"
        Me.gvWSPrice.Width = 87
        '
        'gvUnderLyingAsset
        '
        Me.gvUnderLyingAsset.Caption = "ColUnderLyingAsset"
        Me.gvUnderLyingAsset.FieldName = "UnderLyingAsset"
        Me.gvUnderLyingAsset.MinWidth = 23
        Me.gvUnderLyingAsset.Name = "gvUnderLyingAsset"
        Me.gvUnderLyingAsset.Width = 87
        '
        'gvCapValue
        '
        Me.gvCapValue.Caption = "ColCapValue"
        Me.gvCapValue.FieldName = "CapValue"
        Me.gvCapValue.MinWidth = 23
        Me.gvCapValue.Name = "gvCapValue"
        Me.gvCapValue.Width = 87
        '
        'gvFloorValue
        '
        Me.gvFloorValue.Caption = "ColFloorValue"
        Me.gvFloorValue.FieldName = "FloorValue"
        Me.gvFloorValue.MinWidth = 23
        Me.gvFloorValue.Name = "gvFloorValue"
        Me.gvFloorValue.Width = 87
        '
        'gvDigitalBarrier
        '
        Me.gvDigitalBarrier.Caption = "ColDigitalBarrier"
        Me.gvDigitalBarrier.FieldName = "DigitalBarrierInOut"
        Me.gvDigitalBarrier.MinWidth = 23
        Me.gvDigitalBarrier.Name = "gvDigitalBarrier"
        Me.gvDigitalBarrier.Width = 87
        '
        'gvCallPut
        '
        Me.gvCallPut.Caption = "ColCallPut"
        Me.gvCallPut.FieldName = "CallPut"
        Me.gvCallPut.MinWidth = 23
        Me.gvCallPut.Name = "gvCallPut"
        Me.gvCallPut.Width = 87
        '
        'gvDerType
        '
        Me.gvDerType.Caption = "ColDerType"
        Me.gvDerType.FieldName = "DerType"
        Me.gvDerType.MinWidth = 23
        Me.gvDerType.Name = "gvDerType"
        Me.gvDerType.Width = 87
        '
        'PanelControl5
        '
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.btnFinalize)
        Me.PanelControl5.Controls.Add(Me.btnCancel)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl5.Location = New System.Drawing.Point(2, 395)
        Me.PanelControl5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(1566, 78)
        Me.PanelControl5.TabIndex = 29
        '
        'btnFinalize
        '
        Me.btnFinalize.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnFinalize.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btnFinalize.Appearance.Options.UseForeColor = True
        Me.btnFinalize.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnFinalize.ImageOptions.Image = My.Resources.Resources.Fendaren_Save
        Me.btnFinalize.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnFinalize.Location = New System.Drawing.Point(108, 0)
        Me.btnFinalize.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnFinalize.Name = "btnFinalize"
        Me.btnFinalize.Size = New System.Drawing.Size(108, 78)
        Me.btnFinalize.TabIndex = 48
        Me.btnFinalize.Text = "LblSave"
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnCancel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btnCancel.Appearance.Options.UseForeColor = True
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnCancel.ImageOptions.Image = My.Resources.Resources.Fendaren_Clear
        Me.btnCancel.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnCancel.Location = New System.Drawing.Point(0, 0)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(108, 78)
        Me.btnCancel.TabIndex = 47
        Me.btnCancel.Text = "LblClear"
        '
        'PanelControl7
        '
        Me.PanelControl7.Controls.Add(Me.GroupControl1)
        Me.PanelControl7.Controls.Add(Me.GrpTran)
        Me.PanelControl7.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl7.Location = New System.Drawing.Point(2, 2)
        Me.PanelControl7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl7.Name = "PanelControl7"
        Me.PanelControl7.Size = New System.Drawing.Size(1566, 393)
        Me.PanelControl7.TabIndex = 28
        '
        'GroupControl1
        '
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.btnSearchTrnID)
        Me.GroupControl1.Controls.Add(Me.txtMasterBuyID)
        Me.GroupControl1.Controls.Add(Me.GrpCalc)
        Me.GroupControl1.Controls.Add(Me.txtTrnID)
        Me.GroupControl1.Controls.Add(Me.LblTransactionID)
        Me.GroupControl1.Controls.Add(Me.LblBuyTranID)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(1278, 2)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(286, 389)
        Me.GroupControl1.TabIndex = 32
        Me.GroupControl1.Text = "HdrExisting Transaction Detail"
        '
        'btnSearchTrnID
        '
        Me.btnSearchTrnID.ImageOptions.Image = My.Resources.Resources.Fendaren_Search_S
        Me.btnSearchTrnID.Location = New System.Drawing.Point(12, 98)
        Me.btnSearchTrnID.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSearchTrnID.Name = "btnSearchTrnID"
        Me.btnSearchTrnID.Size = New System.Drawing.Size(265, 46)
        Me.btnSearchTrnID.TabIndex = 23
        Me.btnSearchTrnID.Text = "LblSearch By Tran ID"
        '
        'txtMasterBuyID
        '
        Me.txtMasterBuyID.Enabled = False
        Me.txtMasterBuyID.Location = New System.Drawing.Point(127, 69)
        Me.txtMasterBuyID.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtMasterBuyID.Name = "txtMasterBuyID"
        Me.txtMasterBuyID.Properties.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.txtMasterBuyID.Properties.Appearance.Options.UseBackColor = True
        Me.txtMasterBuyID.Size = New System.Drawing.Size(149, 22)
        Me.txtMasterBuyID.TabIndex = 22
        '
        'GrpCalc
        '
        Me.GrpCalc.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpCalc.AppearanceCaption.Options.UseFont = True
        Me.GrpCalc.Controls.Add(Me.CalcLimit)
        Me.GrpCalc.Controls.Add(Me.CalcNet)
        Me.GrpCalc.Controls.Add(Me.CalcGross)
        Me.GrpCalc.Controls.Add(Me.CalcCost)
        Me.GrpCalc.Controls.Add(Me.LblGrossProceed)
        Me.GrpCalc.Controls.Add(Me.LblNetProceed)
        Me.GrpCalc.Controls.Add(Me.LblCost)
        Me.GrpCalc.Controls.Add(Me.LblTradeLimit)
        Me.GrpCalc.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GrpCalc.Location = New System.Drawing.Point(2, 181)
        Me.GrpCalc.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GrpCalc.Name = "GrpCalc"
        Me.GrpCalc.Size = New System.Drawing.Size(282, 206)
        Me.GrpCalc.TabIndex = 1
        Me.GrpCalc.Text = "HdrCalculation"
        '
        'CalcLimit
        '
        Me.CalcLimit.Enabled = False
        Me.CalcLimit.Location = New System.Drawing.Point(125, 162)
        Me.CalcLimit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcLimit.Name = "CalcLimit"
        Me.CalcLimit.Properties.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.CalcLimit.Properties.Appearance.Options.UseBackColor = True
        Me.CalcLimit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CalcLimit.Properties.Mask.EditMask = "#,###,###,##0.00;(#,###,###,##0.00)"
        Me.CalcLimit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcLimit.Properties.NullText = "0"
        Me.CalcLimit.Size = New System.Drawing.Size(149, 22)
        Me.CalcLimit.TabIndex = 21
        '
        'CalcNet
        '
        Me.CalcNet.Enabled = False
        Me.CalcNet.Location = New System.Drawing.Point(126, 103)
        Me.CalcNet.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcNet.Name = "CalcNet"
        Me.CalcNet.Properties.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.CalcNet.Properties.Appearance.Options.UseBackColor = True
        Me.CalcNet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CalcNet.Properties.Mask.EditMask = "#,###,###,##0.00;(#,###,###,##0.00)"
        Me.CalcNet.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcNet.Properties.NullText = "0"
        Me.CalcNet.Size = New System.Drawing.Size(148, 22)
        Me.CalcNet.TabIndex = 6
        '
        'CalcGross
        '
        Me.CalcGross.Enabled = False
        Me.CalcGross.Location = New System.Drawing.Point(125, 68)
        Me.CalcGross.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcGross.Name = "CalcGross"
        Me.CalcGross.Properties.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.CalcGross.Properties.Appearance.Options.UseBackColor = True
        Me.CalcGross.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CalcGross.Properties.Mask.EditMask = "#,###,###,##0.00;(#,###,###,##0.00)"
        Me.CalcGross.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcGross.Properties.NullText = "0"
        Me.CalcGross.Size = New System.Drawing.Size(149, 22)
        Me.CalcGross.TabIndex = 5
        '
        'CalcCost
        '
        Me.CalcCost.Enabled = False
        Me.CalcCost.Location = New System.Drawing.Point(126, 34)
        Me.CalcCost.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcCost.Name = "CalcCost"
        Me.CalcCost.Properties.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.CalcCost.Properties.Appearance.Options.UseBackColor = True
        Me.CalcCost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CalcCost.Properties.Mask.EditMask = "#,###,###,##0.00;(#,###,###,##0.00)"
        Me.CalcCost.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcCost.Properties.NullText = "0"
        Me.CalcCost.Size = New System.Drawing.Size(148, 22)
        Me.CalcCost.TabIndex = 4
        '
        'LblGrossProceed
        '
        Me.LblGrossProceed.Appearance.Options.UseTextOptions = True
        Me.LblGrossProceed.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LblGrossProceed.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblGrossProceed.Location = New System.Drawing.Point(12, 68)
        Me.LblGrossProceed.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblGrossProceed.Name = "LblGrossProceed"
        Me.LblGrossProceed.Size = New System.Drawing.Size(93, 23)
        Me.LblGrossProceed.TabIndex = 12
        Me.LblGrossProceed.Text = "LblGrossProceed"
        '
        'LblNetProceed
        '
        Me.LblNetProceed.Location = New System.Drawing.Point(12, 107)
        Me.LblNetProceed.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblNetProceed.Name = "LblNetProceed"
        Me.LblNetProceed.Size = New System.Drawing.Size(81, 16)
        Me.LblNetProceed.TabIndex = 13
        Me.LblNetProceed.Text = "LblNetProceed"
        '
        'LblCost
        '
        Me.LblCost.Location = New System.Drawing.Point(12, 38)
        Me.LblCost.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblCost.Name = "LblCost"
        Me.LblCost.Size = New System.Drawing.Size(41, 16)
        Me.LblCost.TabIndex = 11
        Me.LblCost.Text = "LblCost"
        '
        'LblTradeLimit
        '
        Me.LblTradeLimit.Location = New System.Drawing.Point(10, 166)
        Me.LblTradeLimit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblTradeLimit.Name = "LblTradeLimit"
        Me.LblTradeLimit.Size = New System.Drawing.Size(77, 16)
        Me.LblTradeLimit.TabIndex = 20
        Me.LblTradeLimit.Text = "LblTradeLimit"
        '
        'txtTrnID
        '
        Me.txtTrnID.Enabled = False
        Me.txtTrnID.Location = New System.Drawing.Point(127, 37)
        Me.txtTrnID.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtTrnID.Name = "txtTrnID"
        Me.txtTrnID.Properties.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.txtTrnID.Properties.Appearance.Options.UseBackColor = True
        Me.txtTrnID.Size = New System.Drawing.Size(149, 22)
        Me.txtTrnID.TabIndex = 21
        '
        'LblTransactionID
        '
        Me.LblTransactionID.Location = New System.Drawing.Point(12, 39)
        Me.LblTransactionID.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblTransactionID.Name = "LblTransactionID"
        Me.LblTransactionID.Size = New System.Drawing.Size(95, 16)
        Me.LblTransactionID.TabIndex = 18
        Me.LblTransactionID.Text = "LblTransactionID"
        '
        'LblBuyTranID
        '
        Me.LblBuyTranID.Location = New System.Drawing.Point(12, 70)
        Me.LblBuyTranID.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblBuyTranID.Name = "LblBuyTranID"
        Me.LblBuyTranID.Size = New System.Drawing.Size(75, 16)
        Me.LblBuyTranID.TabIndex = 19
        Me.LblBuyTranID.Text = "LblBuyTranID"
        '
        'GrpTran
        '
        Me.GrpTran.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpTran.AppearanceCaption.Options.UseFont = True
        Me.GrpTran.Controls.Add(Me.CalcDefZero)
        Me.GrpTran.Controls.Add(Me.LblBrokerCode)
        Me.GrpTran.Controls.Add(Me.cmbFundCode)
        Me.GrpTran.Controls.Add(Me.dtpAccDate)
        Me.GrpTran.Controls.Add(Me.LblFundCode)
        Me.GrpTran.Controls.Add(Me.cmbBrokerCode)
        Me.GrpTran.Controls.Add(Me.LblTradeDate)
        Me.GrpTran.Controls.Add(Me.LblSettlementDate)
        Me.GrpTran.Controls.Add(Me.dtpSettDate)
        Me.GrpTran.Controls.Add(Me.LblAccountingDate)
        Me.GrpTran.Controls.Add(Me.dtpTradeDate)
        Me.GrpTran.Controls.Add(Me.TabType)
        Me.GrpTran.Dock = System.Windows.Forms.DockStyle.Left
        Me.GrpTran.Location = New System.Drawing.Point(2, 2)
        Me.GrpTran.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GrpTran.Name = "GrpTran"
        Me.GrpTran.Size = New System.Drawing.Size(1276, 389)
        Me.GrpTran.TabIndex = 30
        Me.GrpTran.Text = "HdrTrade Information"
        '
        'CalcDefZero
        '
        Me.CalcDefZero.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CalcDefZero.Location = New System.Drawing.Point(1121, 38)
        Me.CalcDefZero.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcDefZero.Name = "CalcDefZero"
        Me.CalcDefZero.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CalcDefZero.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcDefZero.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcDefZero.Properties.Mask.EditMask = "n12"
        Me.CalcDefZero.Properties.Precision = 20
        Me.CalcDefZero.Size = New System.Drawing.Size(115, 22)
        Me.CalcDefZero.TabIndex = 42
        Me.CalcDefZero.Tag = "CF"
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.DxCF.SetValidationRule(Me.CalcDefZero, ConditionValidationRule1)
        Me.CalcDefZero.Visible = False
        '
        'LblBrokerCode
        '
        Me.LblBrokerCode.Location = New System.Drawing.Point(23, 70)
        Me.LblBrokerCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblBrokerCode.Name = "LblBrokerCode"
        Me.LblBrokerCode.Size = New System.Drawing.Size(82, 16)
        Me.LblBrokerCode.TabIndex = 15
        Me.LblBrokerCode.Text = "LblBrokerCode"
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(166, 36)
        Me.cmbFundCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        EditorButtonImageOptions5.EnableTransparency = False
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "...", -1, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbFundCode.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name1", "...")})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(157, 22)
        ToolTipTitleItem7.Text = "Fund Code"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Keyin fund code or click the button to select"
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.cmbFundCode.SuperTip = SuperToolTip7
        Me.cmbFundCode.TabIndex = 1
        Me.cmbFundCode.ToolTip = "Please select fund code"
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "Please enter Fund Code"
        Me.DxGeneral.SetValidationRule(Me.cmbFundCode, ConditionValidationRule2)
        '
        'dtpAccDate
        '
        Me.dtpAccDate.EditValue = New Date(3000, 1, 31, 0, 0, 0, 0)
        Me.dtpAccDate.Location = New System.Drawing.Point(484, 95)
        Me.dtpAccDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpAccDate.Name = "dtpAccDate"
        Me.dtpAccDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpAccDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpAccDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.dtpAccDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpAccDate.Properties.DisplayFormat.FormatString = "dd-MMM-yy"
        Me.dtpAccDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpAccDate.Size = New System.Drawing.Size(114, 22)
        ToolTipTitleItem8.Text = "Accounting Date"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "The date the trade is taken into account. (Holding is created)"
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.dtpAccDate.SuperTip = SuperToolTip8
        Me.dtpAccDate.TabIndex = 5
        Me.dtpAccDate.ToolTip = "Please select accounting date"
        '
        'LblFundCode
        '
        Me.LblFundCode.Appearance.Image = My.Resources.Resources.Fendaren_Search_S
        Me.LblFundCode.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblFundCode.Appearance.Options.UseImage = True
        Me.LblFundCode.Appearance.Options.UseImageAlign = True
        Me.LblFundCode.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblFundCode.Location = New System.Drawing.Point(23, 39)
        Me.LblFundCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblFundCode.Name = "LblFundCode"
        Me.LblFundCode.Size = New System.Drawing.Size(120, 21)
        Me.LblFundCode.TabIndex = 9
        Me.LblFundCode.Text = "LblFundCode"
        '
        'cmbBrokerCode
        '
        Me.cmbBrokerCode.Location = New System.Drawing.Point(166, 66)
        Me.cmbBrokerCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbBrokerCode.Name = "cmbBrokerCode"
        Me.cmbBrokerCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbBrokerCode.Properties.Appearance.Options.UseBackColor = True
        EditorButtonImageOptions6.EnableTransparency = False
        Me.cmbBrokerCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "...", -1, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbBrokerCode.Properties.DropDownRows = 8
        Me.cmbBrokerCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbBrokerCode.Properties.HotTrackItems = False
        Me.cmbBrokerCode.Properties.NullText = ""
        Me.cmbBrokerCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbBrokerCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbBrokerCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbBrokerCode.Size = New System.Drawing.Size(157, 22)
        ToolTipTitleItem10.Text = "Broker Code"
        ToolTipItem13.LeftIndent = 6
        ToolTipItem13.Text = "Broker for the trade. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "For IRS, Broker will be set to ""N/A"""
        SuperToolTip10.Items.Add(ToolTipTitleItem10)
        SuperToolTip10.Items.Add(ToolTipItem13)
        Me.cmbBrokerCode.SuperTip = SuperToolTip10
        Me.cmbBrokerCode.TabIndex = 2
        Me.cmbBrokerCode.ToolTip = "Please select broker code"
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "Please select Broker"
        Me.DxGeneral.SetValidationRule(Me.cmbBrokerCode, ConditionValidationRule6)
        '
        'LblTradeDate
        '
        Me.LblTradeDate.Appearance.Image = My.Resources.Resources.Fendaren_Search_S
        Me.LblTradeDate.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblTradeDate.Appearance.Options.UseImage = True
        Me.LblTradeDate.Appearance.Options.UseImageAlign = True
        Me.LblTradeDate.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblTradeDate.Location = New System.Drawing.Point(371, 34)
        Me.LblTradeDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblTradeDate.Name = "LblTradeDate"
        Me.LblTradeDate.Size = New System.Drawing.Size(106, 26)
        Me.LblTradeDate.TabIndex = 10
        Me.LblTradeDate.Text = "LblTradeDate"
        '
        'LblSettlementDate
        '
        Me.LblSettlementDate.Location = New System.Drawing.Point(369, 70)
        Me.LblSettlementDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblSettlementDate.Name = "LblSettlementDate"
        Me.LblSettlementDate.Size = New System.Drawing.Size(104, 16)
        Me.LblSettlementDate.TabIndex = 11
        Me.LblSettlementDate.Text = "LblSettlementDate"
        '
        'dtpSettDate
        '
        Me.dtpSettDate.EditValue = New Date(3000, 1, 31, 0, 0, 0, 0)
        Me.dtpSettDate.Location = New System.Drawing.Point(484, 63)
        Me.dtpSettDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpSettDate.Name = "dtpSettDate"
        Me.dtpSettDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpSettDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpSettDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.dtpSettDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpSettDate.Properties.DisplayFormat.FormatString = "dd-MMM-yy"
        Me.dtpSettDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpSettDate.Properties.EditFormat.FormatString = "dd-MMM-yy"
        Me.dtpSettDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpSettDate.Properties.NullDate = "31/JAN/3000"
        Me.dtpSettDate.Size = New System.Drawing.Size(114, 22)
        ToolTipTitleItem11.Text = "Settlement Date"
        ToolTipItem14.LeftIndent = 6
        ToolTipItem14.Text = "The date the trade is settled"
        SuperToolTip11.Items.Add(ToolTipTitleItem11)
        SuperToolTip11.Items.Add(ToolTipItem14)
        Me.dtpSettDate.SuperTip = SuperToolTip11
        Me.dtpSettDate.TabIndex = 4
        Me.dtpSettDate.ToolTip = "Please select pay date"
        '
        'LblAccountingDate
        '
        Me.LblAccountingDate.Location = New System.Drawing.Point(369, 102)
        Me.LblAccountingDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblAccountingDate.Name = "LblAccountingDate"
        Me.LblAccountingDate.Size = New System.Drawing.Size(104, 16)
        Me.LblAccountingDate.TabIndex = 12
        Me.LblAccountingDate.Text = "LblAccountingDate"
        '
        'dtpTradeDate
        '
        Me.dtpTradeDate.EditValue = New Date(3000, 1, 31, 0, 0, 0, 0)
        Me.dtpTradeDate.Location = New System.Drawing.Point(484, 33)
        Me.dtpTradeDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpTradeDate.Name = "dtpTradeDate"
        Me.dtpTradeDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpTradeDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpTradeDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.dtpTradeDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpTradeDate.Properties.DisplayFormat.FormatString = "dd-MMM-yy"
        Me.dtpTradeDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpTradeDate.Properties.EditFormat.FormatString = "dd-MMM-yy"
        Me.dtpTradeDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpTradeDate.Properties.NullDate = "31/JAN/3000"
        Me.dtpTradeDate.Size = New System.Drawing.Size(114, 22)
        ToolTipTitleItem12.Text = "Trade Date"
        ToolTipItem16.LeftIndent = 6
        ToolTipItem16.Text = "The date the trade is carried out"
        SuperToolTip12.Items.Add(ToolTipTitleItem12)
        SuperToolTip12.Items.Add(ToolTipItem16)
        Me.dtpTradeDate.SuperTip = SuperToolTip12
        Me.dtpTradeDate.TabIndex = 3
        Me.dtpTradeDate.ToolTip = "Please select trade date"
        '
        'TabType
        '
        Me.TabType.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TabType.Location = New System.Drawing.Point(2, 129)
        Me.TabType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabType.Name = "TabType"
        Me.TabType.SelectedTabPage = Me.TPDCF
        Me.TabType.Size = New System.Drawing.Size(1272, 258)
        Me.TabType.TabIndex = 6
        Me.TabType.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.TPDCF, Me.TPDFA, Me.TPDLN, Me.TPDOP, Me.TPIRS})
        '
        'TPDCF
        '
        Me.TPDCF.Controls.Add(Me.CalcCalcProfit)
        Me.TPDCF.Controls.Add(Me.lblCalcProfit)
        Me.TPDCF.Controls.Add(Me.CalcCFWSPrice)
        Me.TPDCF.Controls.Add(Me.lblWSPrice)
        Me.TPDCF.Controls.Add(Me.PanelControl1)
        Me.TPDCF.Controls.Add(Me.RadioCFLongShort)
        Me.TPDCF.Controls.Add(Me.LblLongShort)
        Me.TPDCF.Controls.Add(Me.CalcCFCustodianFeeCC)
        Me.TPDCF.Controls.Add(Me.cmbCFStockCode)
        Me.TPDCF.Controls.Add(Me.LblCustodianFee)
        Me.TPDCF.Controls.Add(Me.LblStockCode)
        Me.TPDCF.Controls.Add(Me.CalcCFStampDuty)
        Me.TPDCF.Controls.Add(Me.LblStampDuty)
        Me.TPDCF.Controls.Add(Me.RadioCFTrnCode)
        Me.TPDCF.Controls.Add(Me.LblTransactionType)
        Me.TPDCF.Controls.Add(Me.CalcCFClearingFee)
        Me.TPDCF.Controls.Add(Me.LblClearingFee)
        Me.TPDCF.Controls.Add(Me.dtpCFMaturityDate)
        Me.TPDCF.Controls.Add(Me.LblMaturityDate)
        Me.TPDCF.Controls.Add(Me.CalcCFBrokerage)
        Me.TPDCF.Controls.Add(Me.LblBrokerageFee)
        Me.TPDCF.Controls.Add(Me.CalcCFUnitFaceValue)
        Me.TPDCF.Controls.Add(Me.LblQuantity)
        Me.TPDCF.Controls.Add(Me.CalcCFCostPrice)
        Me.TPDCF.Controls.Add(Me.LblPrice)
        Me.TPDCF.Controls.Add(Me.CalcCFOpenPrice)
        Me.TPDCF.Controls.Add(Me.CalcCFExRate)
        Me.TPDCF.Controls.Add(Me.LblOpenRefPrice)
        Me.TPDCF.Controls.Add(Me.LblExchangeRate)
        Me.TPDCF.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TPDCF.Name = "TPDCF"
        Me.TPDCF.ShowCloseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.TPDCF.Size = New System.Drawing.Size(1270, 230)
        Me.TPDCF.Tag = "CF"
        Me.TPDCF.Text = "Currency Forward"
        '
        'CalcCalcProfit
        '
        Me.CalcCalcProfit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CalcCalcProfit.Location = New System.Drawing.Point(712, 144)
        Me.CalcCalcProfit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcCalcProfit.Name = "CalcCalcProfit"
        Me.CalcCalcProfit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CalcCalcProfit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcCalcProfit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcCalcProfit.Properties.Mask.EditMask = "n12"
        Me.CalcCalcProfit.Properties.Precision = 20
        Me.CalcCalcProfit.Size = New System.Drawing.Size(110, 22)
        Me.CalcCalcProfit.TabIndex = 24
        Me.CalcCalcProfit.Tag = "CF"
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        Me.DxCF.SetValidationRule(Me.CalcCalcProfit, ConditionValidationRule8)
        Me.CalcCalcProfit.Visible = False
        '
        'lblCalcProfit
        '
        Me.lblCalcProfit.Location = New System.Drawing.Point(611, 148)
        Me.lblCalcProfit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblCalcProfit.Name = "lblCalcProfit"
        Me.lblCalcProfit.Size = New System.Drawing.Size(70, 16)
        Me.lblCalcProfit.TabIndex = 32
        Me.lblCalcProfit.Text = "LblCalcProfit"
        Me.lblCalcProfit.Visible = False
        '
        'CalcCFWSPrice
        '
        Me.CalcCFWSPrice.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CalcCFWSPrice.Location = New System.Drawing.Point(454, 144)
        Me.CalcCFWSPrice.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcCFWSPrice.Name = "CalcCFWSPrice"
        Me.CalcCFWSPrice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CalcCFWSPrice.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcCFWSPrice.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcCFWSPrice.Properties.Mask.EditMask = "n12"
        Me.CalcCFWSPrice.Properties.Precision = 20
        Me.CalcCFWSPrice.Size = New System.Drawing.Size(141, 22)
        Me.CalcCFWSPrice.TabIndex = 12
        Me.CalcCFWSPrice.Tag = "CF"
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = "This value is not valid"
        Me.DxCF.SetValidationRule(Me.CalcCFWSPrice, ConditionValidationRule9)
        Me.CalcCFWSPrice.Visible = False
        '
        'lblWSPrice
        '
        Me.lblWSPrice.Location = New System.Drawing.Point(362, 148)
        Me.lblWSPrice.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblWSPrice.Name = "lblWSPrice"
        Me.lblWSPrice.Size = New System.Drawing.Size(61, 16)
        Me.lblWSPrice.TabIndex = 30
        Me.lblWSPrice.Text = "lblWSPrice"
        Me.lblWSPrice.Visible = False
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.btnCFBreachDetail)
        Me.PanelControl1.Controls.Add(Me.btnCFAdd)
        Me.PanelControl1.Controls.Add(Me.btnCFClear)
        Me.PanelControl1.Controls.Add(Me.btnCFSearch)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl1.Location = New System.Drawing.Point(1160, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(110, 230)
        Me.PanelControl1.TabIndex = 28
        '
        'btnCFBreachDetail
        '
        Me.btnCFBreachDetail.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnCFBreachDetail.Enabled = False
        Me.btnCFBreachDetail.ImageOptions.Image = My.Resources.Resources.Calculator
        Me.btnCFBreachDetail.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnCFBreachDetail.Location = New System.Drawing.Point(2, 133)
        Me.btnCFBreachDetail.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCFBreachDetail.Name = "btnCFBreachDetail"
        Me.btnCFBreachDetail.Size = New System.Drawing.Size(106, 44)
        Me.btnCFBreachDetail.TabIndex = 23
        Me.btnCFBreachDetail.Tag = "CF"
        Me.btnCFBreachDetail.Text = "LblBreach"
        '
        'btnCFAdd
        '
        Me.btnCFAdd.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnCFAdd.ImageOptions.Image = My.Resources.Resources.Fendaren_Add
        Me.btnCFAdd.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnCFAdd.Location = New System.Drawing.Point(2, 89)
        Me.btnCFAdd.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCFAdd.Name = "btnCFAdd"
        Me.btnCFAdd.Size = New System.Drawing.Size(106, 44)
        Me.btnCFAdd.TabIndex = 22
        Me.btnCFAdd.Tag = "CF"
        Me.btnCFAdd.Text = "LblAdd"
        '
        'btnCFClear
        '
        Me.btnCFClear.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnCFClear.ImageOptions.Image = My.Resources.Resources.Fendaren_Cancel
        Me.btnCFClear.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnCFClear.Location = New System.Drawing.Point(2, 45)
        Me.btnCFClear.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCFClear.Name = "btnCFClear"
        Me.btnCFClear.Size = New System.Drawing.Size(106, 44)
        Me.btnCFClear.TabIndex = 21
        Me.btnCFClear.Tag = "CF"
        Me.btnCFClear.Text = "LblCancel"
        '
    End Sub
End Class
