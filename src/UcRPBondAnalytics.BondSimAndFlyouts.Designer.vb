Partial Class UcRPBondAnalytics
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRPBondAnalytics))
        Dim CustomHeaderButtonImageOptions10 As DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions = New DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions()
        Dim SuperToolTip15 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem15 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim CustomHeaderButtonImageOptions11 As DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions = New DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions()
        Dim SuperToolTip16 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem16 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim CustomHeaderButtonImageOptions12 As DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions = New DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions()
        Dim SuperToolTip17 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem17 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim CustomHeaderButtonImageOptions13 As DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions = New DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions()
        Dim SuperToolTip18 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem18 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem18 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim CustomHeaderButtonImageOptions14 As DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions = New DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions()
        Dim SuperToolTip19 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem19 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem19 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ButtonImageOptions1 As DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions = New DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions()
        Dim ButtonImageOptions2 As DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions = New DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions()
        Dim ButtonImageOptions3 As DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions = New DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions()
        Dim ButtonImageOptions4 As DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions = New DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ButtonImageOptions5 As DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions = New DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions()
        Dim ButtonImageOptions6 As DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions = New DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions()
        Me.lblFundCode.Location = New System.Drawing.Point(19, 20)
        Me.lblFundCode.Name = "lblFundCode"
        Me.lblFundCode.Size = New System.Drawing.Size(59, 13)
        Me.lblFundCode.TabIndex = 29
        Me.lblFundCode.Text = "lblFundCode"
        '
        'panelContainer4
        '
        Me.panelContainer4.Controls.Add(Me.panelContainer3)
        Me.panelContainer4.Controls.Add(Me.panelContainer5)
        Me.panelContainer4.Dock = DevExpress.XtraBars.Docking.DockingStyle.Left
        Me.panelContainer4.ID = New System.Guid("d6e9211f-e8f0-4bb6-8bfa-7ad0bfd56a4d")
        Me.panelContainer4.Location = New System.Drawing.Point(211, 34)
        Me.panelContainer4.Name = "panelContainer4"
        Me.panelContainer4.OriginalSize = New System.Drawing.Size(1325, 200)
        Me.panelContainer4.Size = New System.Drawing.Size(1325, 692)
        Me.panelContainer4.Text = "panelContainer4"
        '
        'panelContainer3
        '
        Me.panelContainer3.ActiveChild = Me.dpBA
        Me.panelContainer3.Controls.Add(Me.dpBA)
        Me.panelContainer3.Controls.Add(Me.dpYC)
        Me.panelContainer3.Dock = DevExpress.XtraBars.Docking.DockingStyle.Bottom
        Me.panelContainer3.ID = New System.Guid("d46503ba-8a63-4a84-9a67-2b5c8e506ae9")
        Me.panelContainer3.Location = New System.Drawing.Point(0, 0)
        Me.panelContainer3.Name = "panelContainer3"
        Me.panelContainer3.Options.ShowMaximizeButton = False
        Me.panelContainer3.OriginalSize = New System.Drawing.Size(1325, 563)
        Me.panelContainer3.Size = New System.Drawing.Size(1325, 563)
        Me.panelContainer3.Tabbed = True
        Me.panelContainer3.Text = "panelContainer3"
        '
        'dpBA
        '
        Me.dpBA.Controls.Add(Me.ControlContainer1)
        CustomHeaderButtonImageOptions10.Image = CType(resources.GetObject("CustomHeaderButtonImageOptions10.Image"), System.Drawing.Image)
        ToolTipTitleItem15.Text = "Refresh"
        ToolTipItem15.LeftIndent = 6
        ToolTipItem15.Text = "Click to Refresh the Grid"
        SuperToolTip15.Items.Add(ToolTipTitleItem15)
        SuperToolTip15.Items.Add(ToolTipItem15)
        CustomHeaderButtonImageOptions11.Image = CType(resources.GetObject("CustomHeaderButtonImageOptions11.Image"), System.Drawing.Image)
        ToolTipTitleItem16.Text = "Print Preview"
        ToolTipItem16.LeftIndent = 6
        ToolTipItem16.Text = "Click to Print Preview this page"
        SuperToolTip16.Items.Add(ToolTipTitleItem16)
        SuperToolTip16.Items.Add(ToolTipItem16)
        CustomHeaderButtonImageOptions12.Image = CType(resources.GetObject("CustomHeaderButtonImageOptions12.Image"), System.Drawing.Image)
        ToolTipTitleItem17.Text = "Reset T1"
        ToolTipItem17.LeftIndent = 6
        ToolTipItem17.Text = "Reset T1 % MV to current % MV"
        SuperToolTip17.Items.Add(ToolTipTitleItem17)
        SuperToolTip17.Items.Add(ToolTipItem17)
        CustomHeaderButtonImageOptions13.Image = CType(resources.GetObject("CustomHeaderButtonImageOptions13.Image"), System.Drawing.Image)
        ToolTipTitleItem18.Text = "T1"
        ToolTipItem18.LeftIndent = 6
        ToolTipItem18.Text = "Select / Deselect ALL for T1"
        SuperToolTip18.Items.Add(ToolTipTitleItem18)
        SuperToolTip18.Items.Add(ToolTipItem18)
        CustomHeaderButtonImageOptions14.Image = CType(resources.GetObject("CustomHeaderButtonImageOptions14.Image"), System.Drawing.Image)
        ToolTipTitleItem19.Text = "Deep Mining"
        ToolTipItem19.LeftIndent = 6
        ToolTipItem19.Text = "Relative Bond Comparison: Same Duration, different yield and convexity"
        SuperToolTip19.Items.Add(ToolTipTitleItem19)
        SuperToolTip19.Items.Add(ToolTipItem19)
        Me.dpBA.CustomHeaderButtons.AddRange(New DevExpress.XtraBars.Docking2010.IButton() {New DevExpress.XtraBars.Docking.CustomHeaderButton("Refresh", True, CustomHeaderButtonImageOptions10, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", -1, True, SuperToolTip15, True, False, True, SerializableAppearanceObject5, Nothing, -1), New DevExpress.XtraBars.Docking.CustomHeaderButton("Preview", True, CustomHeaderButtonImageOptions11, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", -1, True, SuperToolTip16, True, False, True, SerializableAppearanceObject6, Nothing, -1), New DevExpress.XtraBars.Docking.CustomHeaderButton("Reset T1", True, CustomHeaderButtonImageOptions12, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", -1, True, SuperToolTip17, True, False, True, SerializableAppearanceObject7, Nothing, -1), New DevExpress.XtraBars.Docking.CustomHeaderButton("T1", True, CustomHeaderButtonImageOptions13, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", -1, True, SuperToolTip18, True, False, True, SerializableAppearanceObject8, Nothing, -1), New DevExpress.XtraBars.Docking.CustomHeaderButton("Deep Mining", True, CustomHeaderButtonImageOptions14, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", -1, True, SuperToolTip19, True, False, True, SerializableAppearanceObject9, Nothing, -1)})
        Me.dpBA.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.dpBA.ID = New System.Guid("725e0a71-d9fe-4bfd-8ab7-2e52bf11a467")
        Me.dpBA.Location = New System.Drawing.Point(4, 28)
        Me.dpBA.Name = "dpBA"
        Me.dpBA.Options.ShowCloseButton = False
        Me.dpBA.OriginalSize = New System.Drawing.Size(1316, 503)
        Me.dpBA.Size = New System.Drawing.Size(1316, 503)
        Me.dpBA.Text = "dpBA"
        '
        'ControlContainer1
        '
        Me.ControlContainer1.Controls.Add(Me.fpRankDesc)
        Me.ControlContainer1.Controls.Add(Me.fpOptimise)
        Me.ControlContainer1.Controls.Add(Me.fpDeepMining)
        Me.ControlContainer1.Controls.Add(Me.fpStockInfo)
        Me.ControlContainer1.Controls.Add(Me.fpFAItems)
        Me.ControlContainer1.Controls.Add(Me.gcBondSim)
        Me.ControlContainer1.Controls.Add(Me.pcCapital)
        Me.ControlContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ControlContainer1.Name = "ControlContainer1"
        Me.ControlContainer1.Size = New System.Drawing.Size(1316, 503)
        Me.ControlContainer1.TabIndex = 0
        '
        'fpRankDesc
        '
        Me.fpRankDesc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fpRankDesc.Controls.Add(Me.lblRating)
        Me.fpRankDesc.Controls.Add(Me.lblRankDesc)
        Me.fpRankDesc.Location = New System.Drawing.Point(1070, 188)
        Me.fpRankDesc.Name = "fpRankDesc"
        Me.fpRankDesc.Options.AnchorType = DevExpress.Utils.Win.PopupToolWindowAnchor.TopLeft
        Me.fpRankDesc.OptionsButtonPanel.ButtonPanelContentAlignment = System.Drawing.ContentAlignment.TopRight
        Me.fpRankDesc.OptionsButtonPanel.ButtonPanelHeight = 25
        ButtonImageOptions1.Image = CType(resources.GetObject("ButtonImageOptions1.Image"), System.Drawing.Image)
        Me.fpRankDesc.OptionsButtonPanel.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.Utils.PeekFormButton("Close", False, ButtonImageOptions1, True, Nothing)})
        Me.fpRankDesc.OptionsButtonPanel.ShowButtonPanel = True
        Me.fpRankDesc.OwnerControl = Me.gcOpType
        Me.fpRankDesc.Padding = New System.Windows.Forms.Padding(0, 25, 0, 0)
        Me.fpRankDesc.Size = New System.Drawing.Size(207, 176)
        Me.fpRankDesc.TabIndex = 82
        '
        'lblRating
        '
        Me.lblRating.Location = New System.Drawing.Point(29, 28)
        Me.lblRating.Name = "lblRating"
        Me.lblRating.Size = New System.Drawing.Size(41, 13)
        Me.lblRating.TabIndex = 21
        Me.lblRating.Text = "lblRating"
        '
        'lblRankDesc
        '
        Me.lblRankDesc.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRankDesc.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblRankDesc.Appearance.Options.UseFont = True
        Me.lblRankDesc.Appearance.Options.UseForeColor = True
        Me.lblRankDesc.Location = New System.Drawing.Point(29, 50)
        Me.lblRankDesc.Name = "lblRankDesc"
        Me.lblRankDesc.Size = New System.Drawing.Size(69, 13)
        Me.lblRankDesc.TabIndex = 20
        Me.lblRankDesc.Text = "lblRankDesc"
        '
        'gcOpType
        '
        Me.gcOpType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcOpType.Location = New System.Drawing.Point(2, 20)
        Me.gcOpType.MainView = Me.gvOpType
        Me.gcOpType.Name = "gcOpType"
        Me.gcOpType.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.txtEditPerc})
        Me.gcOpType.Size = New System.Drawing.Size(351, 223)
        Me.gcOpType.TabIndex = 0
        Me.gcOpType.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvOpType})
        '
        'gvOpType
        '
        Me.gvOpType.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccOpType, Me.gccOpCurPerc, Me.gccOpTargetPerc})
        Me.gvOpType.GridControl = Me.gcOpType
        Me.gvOpType.Name = "gvOpType"
        Me.gvOpType.OptionsCustomization.AllowGroup = False
        Me.gvOpType.OptionsView.ShowFooter = True
        Me.gvOpType.OptionsView.ShowGroupPanel = False
        '
        'gccOpType
        '
        Me.gccOpType.Caption = "gccOpType"
        Me.gccOpType.FieldName = "qRank"
        Me.gccOpType.Name = "gccOpType"
        Me.gccOpType.OptionsColumn.AllowEdit = False
        Me.gccOpType.OptionsColumn.ReadOnly = True
        Me.gccOpType.Visible = True
        Me.gccOpType.VisibleIndex = 0
        Me.gccOpType.Width = 224
        '
        'gccOpCurPerc
        '
        Me.gccOpCurPerc.Caption = "gccOpCurPerc"
        Me.gccOpCurPerc.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        Me.gccOpCurPerc.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccOpCurPerc.FieldName = "CurPerc"
        Me.gccOpCurPerc.Name = "gccOpCurPerc"
        Me.gccOpCurPerc.OptionsColumn.AllowEdit = False
        Me.gccOpCurPerc.OptionsColumn.ReadOnly = True
        Me.gccOpCurPerc.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "RankCurPerc", "{0:#,##0.00%;(#,##0.00)%;0.00%}")})
        '
        'gccOpTargetPerc
        '
        Me.gccOpTargetPerc.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccOpTargetPerc.AppearanceCell.Options.UseBackColor = True
        Me.gccOpTargetPerc.Caption = "gccOpTargetPerc"
        Me.gccOpTargetPerc.ColumnEdit = Me.txtEditPerc
        Me.gccOpTargetPerc.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        Me.gccOpTargetPerc.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccOpTargetPerc.FieldName = "TargetPerc"
        Me.gccOpTargetPerc.Name = "gccOpTargetPerc"
        Me.gccOpTargetPerc.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TargetPerc", "{0:#,##0.00%;(#,##0.00)%;0.00%}")})
        Me.gccOpTargetPerc.Visible = True
        Me.gccOpTargetPerc.VisibleIndex = 1
        Me.gccOpTargetPerc.Width = 111
        '
        'txtEditPerc
        '
        Me.txtEditPerc.AutoHeight = False
        Me.txtEditPerc.DisplayFormat.FormatString = "p2"
        Me.txtEditPerc.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtEditPerc.Mask.EditMask = "p"
        Me.txtEditPerc.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtEditPerc.Name = "txtEditPerc"
        '
        'fpOptimise
        '
        Me.fpOptimise.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fpOptimise.Controls.Add(Me.grpOpType)
        Me.fpOptimise.Controls.Add(Me.grpOpParam)
        Me.fpOptimise.Location = New System.Drawing.Point(213, 115)
        Me.fpOptimise.Name = "fpOptimise"
        Me.fpOptimise.Options.AnchorType = DevExpress.Utils.Win.PopupToolWindowAnchor.Center
        Me.fpOptimise.Options.CloseOnOuterClick = True
        Me.fpOptimise.OptionsButtonPanel.ButtonPanelHeight = 40
        Me.fpOptimise.OptionsButtonPanel.ButtonPanelLocation = DevExpress.Utils.FlyoutPanelButtonPanelLocation.Bottom
        ButtonImageOptions2.Image = CType(resources.GetObject("ButtonImageOptions2.Image"), System.Drawing.Image)
        ButtonImageOptions3.Image = CType(resources.GetObject("ButtonImageOptions3.Image"), System.Drawing.Image)
        ButtonImageOptions4.Image = CType(resources.GetObject("ButtonImageOptions4.Image"), System.Drawing.Image)
        Me.fpOptimise.OptionsButtonPanel.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.Utils.PeekFormButton("Optimisation Type", True, ButtonImageOptions2), New DevExpress.Utils.PeekFormButton("Optimise", True, ButtonImageOptions3, True, Nothing), New DevExpress.Utils.PeekFormButton("Cancel", True, ButtonImageOptions4, True, Nothing)})
        Me.fpOptimise.OptionsButtonPanel.ShowButtonPanel = True
        Me.fpOptimise.OwnerControl = Me.btnOptimise
        Me.fpOptimise.Padding = New System.Windows.Forms.Padding(0, 0, 0, 40)
        Me.fpOptimise.Size = New System.Drawing.Size(357, 365)
        Me.fpOptimise.TabIndex = 81
        '
        'grpOpType
        '
        Me.grpOpType.Controls.Add(Me.gcOpType)
        Me.grpOpType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpOpType.Location = New System.Drawing.Point(0, 78)
        Me.grpOpType.Name = "grpOpType"
        Me.grpOpType.Size = New System.Drawing.Size(355, 245)
        Me.grpOpType.TabIndex = 1
        Me.grpOpType.Text = "grpOpType"
        '
        'grpOpParam
        '
        Me.grpOpParam.Controls.Add(Me.lblHoldingPeriod)
        Me.grpOpParam.Controls.Add(Me.lblTargetPerc)
        Me.grpOpParam.Controls.Add(Me.cmbHoldingPeriod)
        Me.grpOpParam.Controls.Add(Me.calcTargetPerc)
        Me.grpOpParam.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpOpParam.Location = New System.Drawing.Point(0, 0)
        Me.grpOpParam.Name = "grpOpParam"
        Me.grpOpParam.Size = New System.Drawing.Size(355, 78)
        Me.grpOpParam.TabIndex = 1
        Me.grpOpParam.Text = "grpOpParam"
        '
        'lblHoldingPeriod
        '
        Me.lblHoldingPeriod.Location = New System.Drawing.Point(21, 27)
        Me.lblHoldingPeriod.Name = "lblHoldingPeriod"
        Me.lblHoldingPeriod.Size = New System.Drawing.Size(75, 13)
        Me.lblHoldingPeriod.TabIndex = 77
        Me.lblHoldingPeriod.Text = "lblHoldingPeriod"
        '
        'lblTargetPerc
        '
        Me.lblTargetPerc.Location = New System.Drawing.Point(21, 50)
        Me.lblTargetPerc.Name = "lblTargetPerc"
        Me.lblTargetPerc.Size = New System.Drawing.Size(63, 13)
        Me.lblTargetPerc.TabIndex = 76
        Me.lblTargetPerc.Text = "lblTargetPerc"
        '
        'cmbHoldingPeriod
        '
        Me.cmbHoldingPeriod.Location = New System.Drawing.Point(107, 25)
        Me.cmbHoldingPeriod.Name = "cmbHoldingPeriod"
        Me.cmbHoldingPeriod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbHoldingPeriod.Properties.Items.AddRange(New Object() {"3 Months", "6 Months", "9 Months", "12 Months", "24 Months", "36 Months"})
        Me.cmbHoldingPeriod.Size = New System.Drawing.Size(150, 20)
        Me.cmbHoldingPeriod.TabIndex = 75
        '
        'calcTargetPerc
        '
        Me.calcTargetPerc.EnterMoveNextControl = True
        Me.calcTargetPerc.Location = New System.Drawing.Point(107, 47)
        Me.calcTargetPerc.Name = "calcTargetPerc"
        Me.calcTargetPerc.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.calcTargetPerc.Properties.Appearance.Options.UseBackColor = True
        Me.calcTargetPerc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcTargetPerc.Properties.DisplayFormat.FormatString = "#,##0.0000%;(#,##0.0000)%;0.0000%"
        Me.calcTargetPerc.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcTargetPerc.Properties.Mask.EditMask = "p6"
        Me.calcTargetPerc.Size = New System.Drawing.Size(150, 20)
        Me.calcTargetPerc.TabIndex = 73
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.Between
        ConditionValidationRule1.ErrorText = "This value is not valid"
        ConditionValidationRule1.Value1 = 0.0000001R
        ConditionValidationRule1.Value2 = 100R
        Me.dvOptimise.SetValidationRule(Me.calcTargetPerc, ConditionValidationRule1)
        '
        'btnOptimise
        '
        Me.btnOptimise.Location = New System.Drawing.Point(349, 62)
        Me.btnOptimise.Name = "btnOptimise"
        Me.btnOptimise.Size = New System.Drawing.Size(114, 23)
        Me.btnOptimise.TabIndex = 78
        Me.btnOptimise.Text = "btnOptimise"
        '
        'fpDeepMining
        '
        Me.fpDeepMining.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fpDeepMining.Controls.Add(Me.calcDurTolerance)
        Me.fpDeepMining.Controls.Add(Me.lblDurTolerance)
        Me.fpDeepMining.Controls.Add(Me.lblDMStockCodeDesc)
        Me.fpDeepMining.Controls.Add(Me.lblDMStockCode)
        Me.fpDeepMining.Controls.Add(Me.calcTop)
        Me.fpDeepMining.Controls.Add(Me.lblTop)
        Me.fpDeepMining.Location = New System.Drawing.Point(841, 160)
        Me.fpDeepMining.Name = "fpDeepMining"
        Me.fpDeepMining.Options.AnchorType = DevExpress.Utils.Win.PopupToolWindowAnchor.Window
        Me.fpDeepMining.Options.CloseOnOuterClick = True
        Me.fpDeepMining.OptionsButtonPanel.ButtonPanelContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.fpDeepMining.OptionsButtonPanel.ButtonPanelHeight = 40
        Me.fpDeepMining.OptionsButtonPanel.ButtonPanelLocation = DevExpress.Utils.FlyoutPanelButtonPanelLocation.Bottom
        ButtonImageOptions5.Image = CType(resources.GetObject("ButtonImageOptions5.Image"), System.Drawing.Image)
        ButtonImageOptions6.Image = CType(resources.GetObject("ButtonImageOptions6.Image"), System.Drawing.Image)
        Me.fpDeepMining.OptionsButtonPanel.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.Utils.PeekFormButton("Search", True, ButtonImageOptions5, True, Nothing), New DevExpress.Utils.PeekFormButton("Cancel", True, ButtonImageOptions6, True, Nothing)})
        Me.fpDeepMining.OptionsButtonPanel.ShowButtonPanel = True
        Me.fpDeepMining.OwnerControl = Me.dpBA
        Me.fpDeepMining.Padding = New System.Windows.Forms.Padding(0, 0, 0, 40)
        Me.fpDeepMining.Size = New System.Drawing.Size(197, 206)
        Me.fpDeepMining.TabIndex = 5
        '
        'calcDurTolerance
        '
        Me.calcDurTolerance.EnterMoveNextControl = True
        Me.calcDurTolerance.Location = New System.Drawing.Point(20, 84)
        Me.calcDurTolerance.Name = "calcDurTolerance"
        Me.calcDurTolerance.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcDurTolerance.Properties.Appearance.Options.UseBackColor = True
        Me.calcDurTolerance.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcDurTolerance.Properties.DisplayFormat.FormatString = "#,##0.0000;(#,##0.0000);0.0000"
        Me.calcDurTolerance.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcDurTolerance.Properties.Mask.EditMask = "n4"
        Me.calcDurTolerance.Size = New System.Drawing.Size(150, 20)
        Me.calcDurTolerance.TabIndex = 50
        '
        'lblDurTolerance
        '
        Me.lblDurTolerance.Location = New System.Drawing.Point(20, 65)
        Me.lblDurTolerance.Name = "lblDurTolerance"
        Me.lblDurTolerance.Size = New System.Drawing.Size(74, 13)
        Me.lblDurTolerance.TabIndex = 49
        Me.lblDurTolerance.Text = "lblDurTolerance"
        '
        'lblDMStockCodeDesc
        '
        Me.lblDMStockCodeDesc.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblDMStockCodeDesc.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblDMStockCodeDesc.Appearance.Options.UseFont = True
        Me.lblDMStockCodeDesc.Appearance.Options.UseForeColor = True
        Me.lblDMStockCodeDesc.Location = New System.Drawing.Point(20, 36)
        Me.lblDMStockCodeDesc.Name = "lblDMStockCodeDesc"
        Me.lblDMStockCodeDesc.Size = New System.Drawing.Size(118, 13)
        Me.lblDMStockCodeDesc.TabIndex = 48
        Me.lblDMStockCodeDesc.Text = "lblDMStockCodeDesc"
        '
        'lblDMStockCode
        '
        Me.lblDMStockCode.Location = New System.Drawing.Point(20, 17)
        Me.lblDMStockCode.Name = "lblDMStockCode"
        Me.lblDMStockCode.Size = New System.Drawing.Size(76, 13)
        Me.lblDMStockCode.TabIndex = 35
        Me.lblDMStockCode.Text = "lblDMStockCode"
        '
        'calcTop
        '
        Me.calcTop.EnterMoveNextControl = True
        Me.calcTop.Location = New System.Drawing.Point(20, 134)
        Me.calcTop.Name = "calcTop"
        Me.calcTop.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcTop.Properties.Appearance.Options.UseBackColor = True
        Me.calcTop.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcTop.Properties.DisplayFormat.FormatString = "n0"
        Me.calcTop.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcTop.Properties.Mask.EditMask = "n0"
        Me.calcTop.Size = New System.Drawing.Size(150, 20)
        Me.calcTop.TabIndex = 34
        '
        'lblTop
        '
        Me.lblTop.Location = New System.Drawing.Point(20, 115)
        Me.lblTop.Name = "lblTop"
        Me.lblTop.Size = New System.Drawing.Size(28, 13)
        Me.lblTop.TabIndex = 33
        Me.lblTop.Text = "lblTop"
        '
        'fpStockInfo
        '
        Me.fpStockInfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fpStockInfo.Controls.Add(Me.lblSecLCDDesc)
        Me.fpStockInfo.Controls.Add(Me.lblSecLCD)
        Me.fpStockInfo.Controls.Add(Me.lblSecMatDateDesc)
        Me.fpStockInfo.Controls.Add(Me.lblSecMatDate)
        Me.fpStockInfo.Controls.Add(Me.lblSecKLSESectorDesc)
        Me.fpStockInfo.Controls.Add(Me.lblSecKLSESector)
        Me.fpStockInfo.Controls.Add(Me.lblSecAssetClassDesc)
        Me.fpStockInfo.Controls.Add(Me.lblSecAssetClass)
        Me.fpStockInfo.Controls.Add(Me.lblSecStockCurrencyDesc)
        Me.fpStockInfo.Controls.Add(Me.lblSecStockCurrency)
        Me.fpStockInfo.Controls.Add(Me.lblSecStockDescDesc)
        Me.fpStockInfo.Controls.Add(Me.lblSecStockDesc)
        Me.fpStockInfo.Controls.Add(Me.lblSecFreqDesc)
        Me.fpStockInfo.Controls.Add(Me.lblSecFreq)
        Me.fpStockInfo.Controls.Add(Me.lblSecNCDDesc)
        Me.fpStockInfo.Controls.Add(Me.lblSecNCD)
        Me.fpStockInfo.Controls.Add(Me.lblSecBasisDesc)
        Me.fpStockInfo.Controls.Add(Me.lblSecBasis)
        Me.fpStockInfo.Controls.Add(Me.lblSecCouponDesc)
        Me.fpStockInfo.Controls.Add(Me.lblSecCoupon)
        Me.fpStockInfo.Controls.Add(Me.lblSecStockNameDesc)
        Me.fpStockInfo.Controls.Add(Me.lblSecStockName)
        Me.fpStockInfo.Controls.Add(Me.lblSecStockCodeDesc)
        Me.fpStockInfo.Controls.Add(Me.lblSecStockCode)
        Me.fpStockInfo.Location = New System.Drawing.Point(349, 179)
        Me.fpStockInfo.Name = "fpStockInfo"
        Me.fpStockInfo.Options.AnchorType = DevExpress.Utils.Win.PopupToolWindowAnchor.TopLeft
        Me.fpStockInfo.Options.CloseOnOuterClick = True
        Me.fpStockInfo.OwnerControl = Me.gcBondSim
        Me.fpStockInfo.Size = New System.Drawing.Size(428, 245)
        Me.fpStockInfo.TabIndex = 3
        '
        'lblSecLCDDesc
        '
        Me.lblSecLCDDesc.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblSecLCDDesc.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblSecLCDDesc.Appearance.Options.UseFont = True
        Me.lblSecLCDDesc.Appearance.Options.UseForeColor = True
        Me.lblSecLCDDesc.Location = New System.Drawing.Point(139, 215)
        Me.lblSecLCDDesc.Name = "lblSecLCDDesc"
        Me.lblSecLCDDesc.Size = New System.Drawing.Size(81, 13)
        Me.lblSecLCDDesc.TabIndex = 48
        Me.lblSecLCDDesc.Text = "lblSecLCDDesc"
        '
        'lblSecLCD
        '
        Me.lblSecLCD.Location = New System.Drawing.Point(139, 196)
        Me.lblSecLCD.Name = "lblSecLCD"
        Me.lblSecLCD.Size = New System.Drawing.Size(46, 13)
        Me.lblSecLCD.TabIndex = 47
        Me.lblSecLCD.Text = "lblSecLCD"
        '
        'lblSecMatDateDesc
        '
        Me.lblSecMatDateDesc.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblSecMatDateDesc.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblSecMatDateDesc.Appearance.Options.UseFont = True
        Me.lblSecMatDateDesc.Appearance.Options.UseForeColor = True
        Me.lblSecMatDateDesc.Location = New System.Drawing.Point(22, 215)
        Me.lblSecMatDateDesc.Name = "lblSecMatDateDesc"
        Me.lblSecMatDateDesc.Size = New System.Drawing.Size(109, 13)
        Me.lblSecMatDateDesc.TabIndex = 46
        Me.lblSecMatDateDesc.Text = "lblSecMatDateDesc"
        '
        'lblSecMatDate
        '
        Me.lblSecMatDate.Location = New System.Drawing.Point(22, 196)
        Me.lblSecMatDate.Name = "lblSecMatDate"
        Me.lblSecMatDate.Size = New System.Drawing.Size(68, 13)
        Me.lblSecMatDate.TabIndex = 45
        Me.lblSecMatDate.Text = "lblSecMatDate"
        '
        'lblSecKLSESectorDesc
        '
        Me.lblSecKLSESectorDesc.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblSecKLSESectorDesc.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblSecKLSESectorDesc.Appearance.Options.UseFont = True
        Me.lblSecKLSESectorDesc.Appearance.Options.UseForeColor = True
        Me.lblSecKLSESectorDesc.Location = New System.Drawing.Point(139, 114)
        Me.lblSecKLSESectorDesc.Name = "lblSecKLSESectorDesc"
        Me.lblSecKLSESectorDesc.Size = New System.Drawing.Size(123, 13)
        Me.lblSecKLSESectorDesc.TabIndex = 44
        Me.lblSecKLSESectorDesc.Text = "lblSecKLSESectorDesc"
        '
        'lblSecKLSESector
        '
        Me.lblSecKLSESector.Location = New System.Drawing.Point(22, 114)
        Me.lblSecKLSESector.Name = "lblSecKLSESector"
        Me.lblSecKLSESector.Size = New System.Drawing.Size(81, 13)
        Me.lblSecKLSESector.TabIndex = 43
        Me.lblSecKLSESector.Text = "lblSecKLSESector"
        '
        'lblSecAssetClassDesc
        '
        Me.lblSecAssetClassDesc.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblSecAssetClassDesc.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblSecAssetClassDesc.Appearance.Options.UseFont = True
        Me.lblSecAssetClassDesc.Appearance.Options.UseForeColor = True
        Me.lblSecAssetClassDesc.Location = New System.Drawing.Point(139, 95)
        Me.lblSecAssetClassDesc.Name = "lblSecAssetClassDesc"
        Me.lblSecAssetClassDesc.Size = New System.Drawing.Size(121, 13)
        Me.lblSecAssetClassDesc.TabIndex = 42
        Me.lblSecAssetClassDesc.Text = "lblSecAssetClassDesc"
        '
        'lblSecAssetClass
        '
        Me.lblSecAssetClass.Location = New System.Drawing.Point(22, 95)
        Me.lblSecAssetClass.Name = "lblSecAssetClass"
        Me.lblSecAssetClass.Size = New System.Drawing.Size(79, 13)
        Me.lblSecAssetClass.TabIndex = 41
        Me.lblSecAssetClass.Text = "lblSecAssetClass"
        '
        'lblSecStockCurrencyDesc
        '
        Me.lblSecStockCurrencyDesc.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblSecStockCurrencyDesc.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblSecStockCurrencyDesc.Appearance.Options.UseFont = True
        Me.lblSecStockCurrencyDesc.Appearance.Options.UseForeColor = True
        Me.lblSecStockCurrencyDesc.Location = New System.Drawing.Point(139, 76)
        Me.lblSecStockCurrencyDesc.Name = "lblSecStockCurrencyDesc"
        Me.lblSecStockCurrencyDesc.Size = New System.Drawing.Size(143, 13)
        Me.lblSecStockCurrencyDesc.TabIndex = 38
        Me.lblSecStockCurrencyDesc.Text = "lblSecStockCurrencyDesc"
        '
        'lblSecStockCurrency
        '
        Me.lblSecStockCurrency.Location = New System.Drawing.Point(22, 76)
        Me.lblSecStockCurrency.Name = "lblSecStockCurrency"
        Me.lblSecStockCurrency.Size = New System.Drawing.Size(97, 13)
        Me.lblSecStockCurrency.TabIndex = 37
        Me.lblSecStockCurrency.Text = "lblSecStockCurrency"
        '
        'lblSecStockDescDesc
        '
        Me.lblSecStockDescDesc.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblSecStockDescDesc.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblSecStockDescDesc.Appearance.Options.UseFont = True
        Me.lblSecStockDescDesc.Appearance.Options.UseForeColor = True
        Me.lblSecStockDescDesc.Location = New System.Drawing.Point(139, 57)
        Me.lblSecStockDescDesc.Name = "lblSecStockDescDesc"
        Me.lblSecStockDescDesc.Size = New System.Drawing.Size(119, 13)
        Me.lblSecStockDescDesc.TabIndex = 36
        Me.lblSecStockDescDesc.Text = "lblSecStockDescDesc"
        '
        'lblSecStockDesc
        '
        Me.lblSecStockDesc.Location = New System.Drawing.Point(22, 57)
        Me.lblSecStockDesc.Name = "lblSecStockDesc"
        Me.lblSecStockDesc.Size = New System.Drawing.Size(76, 13)
        Me.lblSecStockDesc.TabIndex = 35
        Me.lblSecStockDesc.Text = "lblSecStockDesc"
        '
        'lblSecFreqDesc
        '
        Me.lblSecFreqDesc.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblSecFreqDesc.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblSecFreqDesc.Appearance.Options.UseFont = True
        Me.lblSecFreqDesc.Appearance.Options.UseForeColor = True
        Me.lblSecFreqDesc.Location = New System.Drawing.Point(265, 171)
        Me.lblSecFreqDesc.Name = "lblSecFreqDesc"
        Me.lblSecFreqDesc.Size = New System.Drawing.Size(85, 13)
        Me.lblSecFreqDesc.TabIndex = 34
        Me.lblSecFreqDesc.Text = "lblSecFreqDesc"
        '
        'lblSecFreq
        '
        Me.lblSecFreq.Location = New System.Drawing.Point(265, 152)
        Me.lblSecFreq.Name = "lblSecFreq"
        Me.lblSecFreq.Size = New System.Drawing.Size(49, 13)
        Me.lblSecFreq.TabIndex = 33
        Me.lblSecFreq.Text = "lblSecFreq"
        '
        'lblSecNCDDesc
        '
        Me.lblSecNCDDesc.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblSecNCDDesc.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblSecNCDDesc.Appearance.Options.UseFont = True
        Me.lblSecNCDDesc.Appearance.Options.UseForeColor = True
        Me.lblSecNCDDesc.Location = New System.Drawing.Point(265, 215)
        Me.lblSecNCDDesc.Name = "lblSecNCDDesc"
        Me.lblSecNCDDesc.Size = New System.Drawing.Size(82, 13)
        Me.lblSecNCDDesc.TabIndex = 32
        Me.lblSecNCDDesc.Text = "lblSecNCDDesc"
        '
        'lblSecNCD
        '
        Me.lblSecNCD.Location = New System.Drawing.Point(265, 196)
        Me.lblSecNCD.Name = "lblSecNCD"
        Me.lblSecNCD.Size = New System.Drawing.Size(48, 13)
        Me.lblSecNCD.TabIndex = 31
        Me.lblSecNCD.Text = "lblSecNCD"
        '
        'lblSecBasisDesc
        '
        Me.lblSecBasisDesc.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblSecBasisDesc.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblSecBasisDesc.Appearance.Options.UseFont = True
        Me.lblSecBasisDesc.Appearance.Options.UseForeColor = True
        Me.lblSecBasisDesc.Location = New System.Drawing.Point(139, 171)
        Me.lblSecBasisDesc.Name = "lblSecBasisDesc"
        Me.lblSecBasisDesc.Size = New System.Drawing.Size(89, 13)
        Me.lblSecBasisDesc.TabIndex = 30
        Me.lblSecBasisDesc.Text = "lblSecBasisDesc"
        '
        'lblSecBasis
        '
        Me.lblSecBasis.Location = New System.Drawing.Point(139, 152)
        Me.lblSecBasis.Name = "lblSecBasis"
        Me.lblSecBasis.Size = New System.Drawing.Size(51, 13)
        Me.lblSecBasis.TabIndex = 29
        Me.lblSecBasis.Text = "lblSecBasis"
        '
        'lblSecCouponDesc
        '
        Me.lblSecCouponDesc.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblSecCouponDesc.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblSecCouponDesc.Appearance.Options.UseFont = True
        Me.lblSecCouponDesc.Appearance.Options.UseForeColor = True
        Me.lblSecCouponDesc.Location = New System.Drawing.Point(22, 171)
        Me.lblSecCouponDesc.Name = "lblSecCouponDesc"
        Me.lblSecCouponDesc.Size = New System.Drawing.Size(102, 13)
        Me.lblSecCouponDesc.TabIndex = 28
        Me.lblSecCouponDesc.Text = "lblSecCouponDesc"
        '
        'lblSecCoupon
        '
        Me.lblSecCoupon.Location = New System.Drawing.Point(22, 152)
        Me.lblSecCoupon.Name = "lblSecCoupon"
        Me.lblSecCoupon.Size = New System.Drawing.Size(64, 13)
        Me.lblSecCoupon.TabIndex = 27
        Me.lblSecCoupon.Text = "lblSecCoupon"
        '
        'lblSecStockNameDesc
        '
        Me.lblSecStockNameDesc.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblSecStockNameDesc.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblSecStockNameDesc.Appearance.Options.UseFont = True
        Me.lblSecStockNameDesc.Appearance.Options.UseForeColor = True
        Me.lblSecStockNameDesc.Location = New System.Drawing.Point(139, 38)
        Me.lblSecStockNameDesc.Name = "lblSecStockNameDesc"
        Me.lblSecStockNameDesc.Size = New System.Drawing.Size(124, 13)
        Me.lblSecStockNameDesc.TabIndex = 26
        Me.lblSecStockNameDesc.Text = "lblSecStockNameDesc"
        '
        'lblSecStockName
        '
        Me.lblSecStockName.Location = New System.Drawing.Point(22, 38)
        Me.lblSecStockName.Name = "lblSecStockName"
        Me.lblSecStockName.Size = New System.Drawing.Size(80, 13)
        Me.lblSecStockName.TabIndex = 25
        Me.lblSecStockName.Text = "lblSecStockName"
        '
        'lblSecStockCodeDesc
        '
        Me.lblSecStockCodeDesc.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblSecStockCodeDesc.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblSecStockCodeDesc.Appearance.Options.UseFont = True
        Me.lblSecStockCodeDesc.Appearance.Options.UseForeColor = True
        Me.lblSecStockCodeDesc.Location = New System.Drawing.Point(139, 19)
        Me.lblSecStockCodeDesc.Name = "lblSecStockCodeDesc"
        Me.lblSecStockCodeDesc.Size = New System.Drawing.Size(120, 13)
        Me.lblSecStockCodeDesc.TabIndex = 24
        Me.lblSecStockCodeDesc.Text = "lblSecStockCodeDesc"
        '
        'lblSecStockCode
        '
        Me.lblSecStockCode.Location = New System.Drawing.Point(22, 19)
        Me.lblSecStockCode.Name = "lblSecStockCode"
        Me.lblSecStockCode.Size = New System.Drawing.Size(78, 13)
        Me.lblSecStockCode.TabIndex = 19
        Me.lblSecStockCode.Text = "lblSecStockCode"
        '
        'gcBondSim
        '
        Me.gcBondSim.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcBondSim.Location = New System.Drawing.Point(0, 93)
        Me.gcBondSim.MainView = Me.gvBondSim
        Me.gcBondSim.Name = "gcBondSim"
        Me.gcBondSim.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.cmbStockCode, Me.txtEditPrice, Me.txtEdittPerc, Me.txtEditNo, Me.chkEdit})
        Me.gcBondSim.Size = New System.Drawing.Size(1316, 410)
        Me.gcBondSim.TabIndex = 1
        Me.gcBondSim.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvBondSim})
        '
        'gvBondSim
        '
        Me.gvBondSim.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.gbBASec, Me.gbBAHol, Me.gbBASimRes, Me.gbBAMeasure, Me.gbBADetails})
        Me.gvBondSim.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.gccStockCode, Me.gccStockName, Me.gccStockCurrency, Me.gccUFV, Me.gccPercMVNAV, Me.gccT1, Me.gccT1UFVChg, Me.gccPriceCurr, Me.gccCleanMV, Me.gccAI, Me.gccUGL, Me.gccMVFC, Me.gccTenor, Me.gccCoupon, Me.gccPurchaseYTM, Me.gccValYTM, Me.gccSpread, Me.gccSimPrice, Me.gccSimCleanMV, Me.gccCleanMVDiff, Me.gccFlag, Me.gccExchgRate, Me.gccMDuration, Me.gccConvexity, Me.gccPVBP, Me.gccMasterID, Me.gccChkT1, Me.gccPercNewInv, Me.gccRating})
    End Sub
End Class
