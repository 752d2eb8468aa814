Partial Class UcRPBondAnalytics
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRPBondAnalytics))
        Dim CustomHeaderButtonImageOptions16 As DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions = New DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions()
        Dim GridLevelNode5 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleExpression1 As DevExpress.XtraEditors.FormatConditionRuleExpression = New DevExpress.XtraEditors.FormatConditionRuleExpression()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleExpression2 As DevExpress.XtraEditors.FormatConditionRuleExpression = New DevExpress.XtraEditors.FormatConditionRuleExpression()
        Dim CustomHeaderButtonImageOptions17 As DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions = New DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions()
        Dim CustomHeaderButtonImageOptions9 As DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions = New DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions()
        Dim GridLevelNode6 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridFormatRule3 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleExpression3 As DevExpress.XtraEditors.FormatConditionRuleExpression = New DevExpress.XtraEditors.FormatConditionRuleExpression()
        Dim GridFormatRule4 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleExpression4 As DevExpress.XtraEditors.FormatConditionRuleExpression = New DevExpress.XtraEditors.FormatConditionRuleExpression()
        Dim CustomHeaderButtonImageOptions5 As DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions = New DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions()
        Dim CustomHeaderButtonImageOptions6 As DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions = New DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions()
        Dim CustomHeaderButtonImageOptions7 As DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions = New DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions()
        Dim GridLevelNode7 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridFormatRule5 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleExpression5 As DevExpress.XtraEditors.FormatConditionRuleExpression = New DevExpress.XtraEditors.FormatConditionRuleExpression()
        Dim GridFormatRule6 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleExpression6 As DevExpress.XtraEditors.FormatConditionRuleExpression = New DevExpress.XtraEditors.FormatConditionRuleExpression()
        Dim CustomHeaderButtonImageOptions8 As DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions = New DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions()
        Dim CustomHeaderButtonImageOptions1 As DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions = New DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions()
        Dim CustomHeaderButtonImageOptions2 As DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions = New DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions()
        Dim CustomHeaderButtonImageOptions3 As DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions = New DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions()
        Me.panelContainer5.OriginalSize = New System.Drawing.Size(200, 200)
        Me.panelContainer5.Size = New System.Drawing.Size(1325, 129)
        Me.panelContainer5.Text = "panelContainer5"
        Me.dpBHR.Controls.Add(Me.ControlContainer4)
        CustomHeaderButtonImageOptions16.Image = CType(resources.GetObject("CustomHeaderButtonImageOptions16.Image"), System.Drawing.Image)
        Me.dpBHR.CustomHeaderButtons.AddRange(New DevExpress.XtraBars.Docking2010.IButton() {New DevExpress.XtraBars.Docking.CustomHeaderButton("Preview", False, CustomHeaderButtonImageOptions16)})
        Me.dpBHR.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.dpBHR.FloatVertical = True
        Me.dpBHR.ID = New System.Guid("1a4f32b2-d717-4bde-92c1-a81d720eb66f")
        Me.dpBHR.Location = New System.Drawing.Point(0, 0)
        Me.dpBHR.Name = "dpBHR"
        Me.dpBHR.Options.ShowCloseButton = False
        Me.dpBHR.Options.ShowMaximizeButton = False
        Me.dpBHR.OriginalSize = New System.Drawing.Size(758, 129)
        Me.dpBHR.Size = New System.Drawing.Size(649, 129)
        Me.dpBHR.Text = "dpBHR"
        Me.ControlContainer4.Controls.Add(Me.gcBHR)
        Me.ControlContainer4.Location = New System.Drawing.Point(4, 28)
        Me.ControlContainer4.Name = "ControlContainer4"
        Me.ControlContainer4.Size = New System.Drawing.Size(640, 97)
        Me.ControlContainer4.TabIndex = 0
        '
        'gcBHR
        '
        Me.gcBHR.Dock = System.Windows.Forms.DockStyle.Fill
        GridLevelNode5.RelationName = "Level1"
        Me.gcBHR.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode5})
        Me.gcBHR.Location = New System.Drawing.Point(0, 0)
        Me.gcBHR.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gcBHR.MainView = Me.gvBHR
        Me.gcBHR.Name = "gcBHR"
        Me.gcBHR.Size = New System.Drawing.Size(640, 97)
        Me.gcBHR.TabIndex = 29
        Me.gcBHR.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvBHR})
        '
        'gvBHR
        '
        Me.gvBHR.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccBHRItems, Me.gccBHR3M, Me.gccBHR6M, Me.gccBHR9M, Me.gccBHR12M, Me.gccBHR24M, Me.gccBHR36M})
        GridFormatRule1.Column = Me.gccBHR6M
        GridFormatRule1.ColumnApplyTo = Me.gccBHR6M
        GridFormatRule1.Name = "Format1"
        FormatConditionRuleExpression1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleExpression1.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        FormatConditionRuleExpression1.Appearance.Options.UseFont = True
        FormatConditionRuleExpression1.Appearance.Options.UseForeColor = True
        FormatConditionRuleExpression1.Expression = "[PercMVNAV] <> [T1]"
        GridFormatRule1.Rule = FormatConditionRuleExpression1
        GridFormatRule2.Name = "Format0"
        FormatConditionRuleExpression2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleExpression2.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        FormatConditionRuleExpression2.Appearance.Options.UseFont = True
        FormatConditionRuleExpression2.Appearance.Options.UseForeColor = True
        FormatConditionRuleExpression2.Expression = "[PercMVNAV] <> [T2]"
        GridFormatRule2.Rule = FormatConditionRuleExpression2
        Me.gvBHR.FormatRules.Add(GridFormatRule1)
        Me.gvBHR.FormatRules.Add(GridFormatRule2)
        Me.gvBHR.GridControl = Me.gcBHR
        Me.gvBHR.Name = "gvBHR"
        Me.gvBHR.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvBHR.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvBHR.OptionsView.ColumnAutoWidth = False
        Me.gvBHR.OptionsView.EnableAppearanceEvenRow = True
        Me.gvBHR.OptionsView.ShowGroupPanel = False
        '
        'gccBHRItems
        '
        Me.gccBHRItems.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gccBHRItems.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.gccBHRItems.AppearanceCell.Options.UseFont = True
        Me.gccBHRItems.AppearanceCell.Options.UseForeColor = True
        Me.gccBHRItems.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gccBHRItems.AppearanceHeader.Options.UseFont = True
        Me.gccBHRItems.Caption = "gccBHRItems"
        Me.gccBHRItems.FieldName = "BHRItems"
        Me.gccBHRItems.Name = "gccBHRItems"
        Me.gccBHRItems.OptionsColumn.AllowEdit = False
        Me.gccBHRItems.OptionsColumn.ReadOnly = True
        Me.gccBHRItems.Visible = True
        Me.gccBHRItems.VisibleIndex = 0
        Me.gccBHRItems.Width = 130
        '
        'gccBHR3M
        '
        Me.gccBHR3M.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gccBHR3M.AppearanceHeader.Options.UseFont = True
        Me.gccBHR3M.AppearanceHeader.Options.UseTextOptions = True
        Me.gccBHR3M.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccBHR3M.Caption = "gccBHR3M"
        Me.gccBHR3M.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;     -"
        Me.gccBHR3M.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccBHR3M.FieldName = "BHRM3"
        Me.gccBHR3M.Name = "gccBHR3M"
        Me.gccBHR3M.OptionsColumn.AllowEdit = False
        Me.gccBHR3M.OptionsColumn.FixedWidth = True
        Me.gccBHR3M.OptionsColumn.ReadOnly = True
        Me.gccBHR3M.Visible = True
        Me.gccBHR3M.VisibleIndex = 1
        Me.gccBHR3M.Width = 70
        '
        'gccBHR9M
        '
        Me.gccBHR9M.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gccBHR9M.AppearanceHeader.Options.UseFont = True
        Me.gccBHR9M.Caption = "gccBHR9M"
        Me.gccBHR9M.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;     -"
        Me.gccBHR9M.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccBHR9M.FieldName = "BHRM9"
        Me.gccBHR9M.Name = "gccBHR9M"
        Me.gccBHR9M.OptionsColumn.AllowEdit = False
        Me.gccBHR9M.OptionsColumn.ReadOnly = True
        Me.gccBHR9M.Visible = True
        Me.gccBHR9M.VisibleIndex = 3
        '
        'gccBHR12M
        '
        Me.gccBHR12M.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gccBHR12M.AppearanceHeader.Options.UseFont = True
        Me.gccBHR12M.Caption = "gccBHR12M"
        Me.gccBHR12M.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;     -"
        Me.gccBHR12M.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccBHR12M.FieldName = "BHRM12"
        Me.gccBHR12M.Name = "gccBHR12M"
        Me.gccBHR12M.OptionsColumn.AllowEdit = False
        Me.gccBHR12M.OptionsColumn.ReadOnly = True
        Me.gccBHR12M.Visible = True
        Me.gccBHR12M.VisibleIndex = 4
        '
        'gccBHR24M
        '
        Me.gccBHR24M.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gccBHR24M.AppearanceHeader.Options.UseFont = True
        Me.gccBHR24M.Caption = "gccBHR24M"
        Me.gccBHR24M.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;     -"
        Me.gccBHR24M.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccBHR24M.FieldName = "BHRM24"
        Me.gccBHR24M.Name = "gccBHR24M"
        Me.gccBHR24M.OptionsColumn.AllowEdit = False
        Me.gccBHR24M.OptionsColumn.ReadOnly = True
        Me.gccBHR24M.Visible = True
        Me.gccBHR24M.VisibleIndex = 5
        '
        'gccBHR36M
        '
        Me.gccBHR36M.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gccBHR36M.AppearanceHeader.Options.UseFont = True
        Me.gccBHR36M.Caption = "gccBHR36M"
        Me.gccBHR36M.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;     -"
        Me.gccBHR36M.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccBHR36M.FieldName = "BHRM36"
        Me.gccBHR36M.Name = "gccBHR36M"
        Me.gccBHR36M.OptionsColumn.AllowEdit = False
        Me.gccBHR36M.OptionsColumn.ReadOnly = True
        Me.gccBHR36M.Visible = True
        Me.gccBHR36M.VisibleIndex = 6
        '
        'dpDM
        '
        Me.dpDM.Controls.Add(Me.ControlContainer5)
        CustomHeaderButtonImageOptions17.Image = CType(resources.GetObject("CustomHeaderButtonImageOptions17.Image"), System.Drawing.Image)
        Me.dpDM.CustomHeaderButtons.AddRange(New DevExpress.XtraBars.Docking2010.IButton() {New DevExpress.XtraBars.Docking.CustomHeaderButton("Preview", False, CustomHeaderButtonImageOptions17)})
        Me.dpDM.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.dpDM.ID = New System.Guid("d521eb40-c442-49ec-89b8-7a979a37bd7a")
        Me.dpDM.Location = New System.Drawing.Point(649, 0)
        Me.dpDM.Name = "dpDM"
        Me.dpDM.Options.ShowCloseButton = False
        Me.dpDM.Options.ShowMaximizeButton = False
        Me.dpDM.OriginalSize = New System.Drawing.Size(567, 129)
        Me.dpDM.Size = New System.Drawing.Size(676, 129)
        Me.dpDM.Text = "dpDM"
        '
        'ControlContainer5
        '
        Me.ControlContainer5.Controls.Add(Me.gcDM)
        Me.ControlContainer5.Location = New System.Drawing.Point(4, 28)
        Me.ControlContainer5.Name = "ControlContainer5"
        Me.ControlContainer5.Size = New System.Drawing.Size(667, 97)
        Me.ControlContainer5.TabIndex = 0
        '
        'gcDM
        '
        Me.gcDM.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcDM.Location = New System.Drawing.Point(0, 0)
        Me.gcDM.MainView = Me.gvDM
        Me.gcDM.Name = "gcDM"
        Me.gcDM.Size = New System.Drawing.Size(667, 97)
        Me.gcDM.TabIndex = 0
        Me.gcDM.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvDM})
        '
        'gvDM
        '
        Me.gvDM.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccDMStockCode, Me.gccDMStockName, Me.gccDMMDuration, Me.gccDMYTM, Me.gccDMConvexity})
        Me.gvDM.GridControl = Me.gcDM
        Me.gvDM.Name = "gvDM"
        Me.gvDM.OptionsBehavior.Editable = False
        Me.gvDM.OptionsBehavior.ReadOnly = True
        Me.gvDM.OptionsCustomization.AllowGroup = False
        Me.gvDM.OptionsView.ColumnAutoWidth = False
        Me.gvDM.OptionsView.ShowGroupPanel = False
        '
        'gccDMStockCode
        '
        Me.gccDMStockCode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gccDMStockCode.AppearanceHeader.Options.UseFont = True
        Me.gccDMStockCode.Caption = "gccDMStockCode"
        Me.gccDMStockCode.FieldName = "qStockCode"
        Me.gccDMStockCode.Name = "gccDMStockCode"
        Me.gccDMStockCode.Visible = True
        Me.gccDMStockCode.VisibleIndex = 0
        '
        'gccDMStockName
        '
        Me.gccDMStockName.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gccDMStockName.AppearanceHeader.Options.UseFont = True
        Me.gccDMStockName.Caption = "gccDMStockName"
        Me.gccDMStockName.FieldName = "StockName"
        Me.gccDMStockName.Name = "gccDMStockName"
        Me.gccDMStockName.Visible = True
        Me.gccDMStockName.VisibleIndex = 1
        '
        'gccDMMDuration
        '
        Me.gccDMMDuration.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gccDMMDuration.AppearanceHeader.Options.UseFont = True
        Me.gccDMMDuration.Caption = "gccDMMDuration"
        Me.gccDMMDuration.DisplayFormat.FormatString = "n2"
        Me.gccDMMDuration.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccDMMDuration.FieldName = "MDuration"
        Me.gccDMMDuration.Name = "gccDMMDuration"
        Me.gccDMMDuration.Visible = True
        Me.gccDMMDuration.VisibleIndex = 2
        '
        'gccDMYTM
        '
        Me.gccDMYTM.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gccDMYTM.AppearanceHeader.Options.UseFont = True
        Me.gccDMYTM.Caption = "gccDMYTM"
        Me.gccDMYTM.DisplayFormat.FormatString = "p2"
        Me.gccDMYTM.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccDMYTM.FieldName = "YTM"
        Me.gccDMYTM.Name = "gccDMYTM"
        Me.gccDMYTM.Visible = True
        Me.gccDMYTM.VisibleIndex = 3
        '
        'gccDMConvexity
        '
        Me.gccDMConvexity.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gccDMConvexity.AppearanceHeader.Options.UseFont = True
        Me.gccDMConvexity.Caption = "gccDMConvexity"
        Me.gccDMConvexity.DisplayFormat.FormatString = "n2"
        Me.gccDMConvexity.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccDMConvexity.FieldName = "Convexity"
        Me.gccDMConvexity.Name = "gccDMConvexity"
        Me.gccDMConvexity.Visible = True
        Me.gccDMConvexity.VisibleIndex = 4
        '
        'dpBAMeasure
        '
        Me.dpBAMeasure.Controls.Add(Me.ControlContainer3)
        CustomHeaderButtonImageOptions9.Image = CType(resources.GetObject("CustomHeaderButtonImageOptions9.Image"), System.Drawing.Image)
        Me.dpBAMeasure.CustomHeaderButtons.AddRange(New DevExpress.XtraBars.Docking2010.IButton() {New DevExpress.XtraBars.Docking.CustomHeaderButton("Preview", False, CustomHeaderButtonImageOptions9)})
        Me.dpBAMeasure.Dock = DevExpress.XtraBars.Docking.DockingStyle.Top
        Me.dpBAMeasure.FloatVertical = True
        Me.dpBAMeasure.ID = New System.Guid("30a57a7e-2880-403a-a206-ca96c6ca2b46")
        Me.dpBAMeasure.Location = New System.Drawing.Point(1536, 34)
        Me.dpBAMeasure.Name = "dpBAMeasure"
        Me.dpBAMeasure.Options.ShowCloseButton = False
        Me.dpBAMeasure.Options.ShowMaximizeButton = False
        Me.dpBAMeasure.OriginalSize = New System.Drawing.Size(200, 188)
        Me.dpBAMeasure.Size = New System.Drawing.Size(187, 188)
        Me.dpBAMeasure.Text = "dpBAMeasure"
        '
        'ControlContainer3
        '
        Me.ControlContainer3.Controls.Add(Me.gcBAMeasure)
        Me.ControlContainer3.Location = New System.Drawing.Point(4, 28)
        Me.ControlContainer3.Name = "ControlContainer3"
        Me.ControlContainer3.Size = New System.Drawing.Size(179, 155)
        Me.ControlContainer3.TabIndex = 0
        '
        'gcBAMeasure
        '
        Me.gcBAMeasure.Dock = System.Windows.Forms.DockStyle.Fill
        GridLevelNode6.RelationName = "Level1"
        Me.gcBAMeasure.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode6})
        Me.gcBAMeasure.Location = New System.Drawing.Point(0, 0)
        Me.gcBAMeasure.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gcBAMeasure.MainView = Me.gvBAMeasure
        Me.gcBAMeasure.Name = "gcBAMeasure"
        Me.gcBAMeasure.Size = New System.Drawing.Size(179, 155)
        Me.gcBAMeasure.TabIndex = 29
        Me.gcBAMeasure.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvBAMeasure})
        '
        'gvBAMeasure
        '
        Me.gvBAMeasure.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccBAMAnalytics, Me.gccBAMFund, Me.gccBAMT1})
        GridFormatRule3.Column = Me.gccBAMT1
        GridFormatRule3.ColumnApplyTo = Me.gccBAMT1
        GridFormatRule3.Name = "Format1"
        FormatConditionRuleExpression3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleExpression3.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        FormatConditionRuleExpression3.Appearance.Options.UseFont = True
        FormatConditionRuleExpression3.Appearance.Options.UseForeColor = True
        FormatConditionRuleExpression3.Expression = "[PercMVNAV] <> [T1]"
        GridFormatRule3.Rule = FormatConditionRuleExpression3
        GridFormatRule4.Name = "Format0"
        FormatConditionRuleExpression4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleExpression4.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        FormatConditionRuleExpression4.Appearance.Options.UseFont = True
        FormatConditionRuleExpression4.Appearance.Options.UseForeColor = True
        FormatConditionRuleExpression4.Expression = "[PercMVNAV] <> [T2]"
        GridFormatRule4.Rule = FormatConditionRuleExpression4
        Me.gvBAMeasure.FormatRules.Add(GridFormatRule3)
        Me.gvBAMeasure.FormatRules.Add(GridFormatRule4)
        Me.gvBAMeasure.GridControl = Me.gcBAMeasure
        Me.gvBAMeasure.Name = "gvBAMeasure"
        Me.gvBAMeasure.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvBAMeasure.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvBAMeasure.OptionsView.ColumnAutoWidth = False
        Me.gvBAMeasure.OptionsView.EnableAppearanceEvenRow = True
        Me.gvBAMeasure.OptionsView.ShowGroupPanel = False
        '
        'gccBAMAnalytics
        '
        Me.gccBAMAnalytics.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gccBAMAnalytics.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.gccBAMAnalytics.AppearanceCell.Options.UseFont = True
        Me.gccBAMAnalytics.AppearanceCell.Options.UseForeColor = True
        Me.gccBAMAnalytics.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gccBAMAnalytics.AppearanceHeader.Options.UseFont = True
        Me.gccBAMAnalytics.Caption = "gccBAMAnalytics"
        Me.gccBAMAnalytics.FieldName = "Analytics"
        Me.gccBAMAnalytics.Name = "gccBAMAnalytics"
        Me.gccBAMAnalytics.OptionsColumn.AllowEdit = False
        Me.gccBAMAnalytics.OptionsColumn.ReadOnly = True
        Me.gccBAMAnalytics.Visible = True
        Me.gccBAMAnalytics.VisibleIndex = 0
        Me.gccBAMAnalytics.Width = 130
        '
        'gccBAMFund
        '
        Me.gccBAMFund.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gccBAMFund.AppearanceHeader.Options.UseFont = True
        Me.gccBAMFund.AppearanceHeader.Options.UseTextOptions = True
        Me.gccBAMFund.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccBAMFund.Caption = "gccBAMFund"
        Me.gccBAMFund.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);     -"
        Me.gccBAMFund.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccBAMFund.FieldName = "Fund"
        Me.gccBAMFund.Name = "gccBAMFund"
        Me.gccBAMFund.OptionsColumn.AllowEdit = False
        Me.gccBAMFund.OptionsColumn.FixedWidth = True
        Me.gccBAMFund.OptionsColumn.ReadOnly = True
        Me.gccBAMFund.Visible = True
        Me.gccBAMFund.VisibleIndex = 1
        Me.gccBAMFund.Width = 70
        '
        'panelContainer2
        '
        Me.panelContainer2.ActiveChild = Me.dpFA1
        Me.panelContainer2.Controls.Add(Me.dpFA1)
        Me.panelContainer2.Controls.Add(Me.dpFA1C)
        Me.panelContainer2.Dock = DevExpress.XtraBars.Docking.DockingStyle.Top
        Me.panelContainer2.ID = New System.Guid("d419add0-db07-46d0-bb44-6316d6aa2124")
        Me.panelContainer2.Location = New System.Drawing.Point(1536, 222)
        Me.panelContainer2.Name = "panelContainer2"
        Me.panelContainer2.Options.ShowCloseButton = False
        Me.panelContainer2.Options.ShowMaximizeButton = False
        Me.panelContainer2.OriginalSize = New System.Drawing.Size(200, 270)
        Me.panelContainer2.Size = New System.Drawing.Size(187, 270)
        Me.panelContainer2.Tabbed = True
        Me.panelContainer2.Text = "panelContainer2"
        '
        'dpFA1
        '
        Me.dpFA1.Controls.Add(Me.DockPanel3_Container)
        CustomHeaderButtonImageOptions5.Image = CType(resources.GetObject("CustomHeaderButtonImageOptions5.Image"), System.Drawing.Image)
        CustomHeaderButtonImageOptions6.Image = CType(resources.GetObject("CustomHeaderButtonImageOptions6.Image"), System.Drawing.Image)
        CustomHeaderButtonImageOptions7.Image = CType(resources.GetObject("CustomHeaderButtonImageOptions7.Image"), System.Drawing.Image)
        Me.dpFA1.CustomHeaderButtons.AddRange(New DevExpress.XtraBars.Docking2010.IButton() {New DevExpress.XtraBars.Docking.CustomHeaderButton("List", False, CustomHeaderButtonImageOptions5), New DevExpress.XtraBars.Docking.CustomHeaderButton("Chart", False, CustomHeaderButtonImageOptions6), New DevExpress.XtraBars.Docking.CustomHeaderButton("Preview", False, CustomHeaderButtonImageOptions7)})
        Me.dpFA1.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.dpFA1.ID = New System.Guid("a7b4a451-1b17-479f-805b-063d3431eefb")
        Me.dpFA1.Location = New System.Drawing.Point(4, 28)
        Me.dpFA1.Name = "dpFA1"
        Me.dpFA1.Options.ShowCloseButton = False
        Me.dpFA1.OriginalSize = New System.Drawing.Size(179, 210)
        Me.dpFA1.Size = New System.Drawing.Size(179, 210)
        Me.dpFA1.Text = "dpFA1"
        '
        'DockPanel3_Container
        '
        Me.DockPanel3_Container.Controls.Add(Me.gcFA1)
        Me.DockPanel3_Container.Location = New System.Drawing.Point(0, 0)
        Me.DockPanel3_Container.Name = "DockPanel3_Container"
        Me.DockPanel3_Container.Size = New System.Drawing.Size(179, 210)
        Me.DockPanel3_Container.TabIndex = 0
        '
        'gcFA1
        '
        Me.gcFA1.Dock = System.Windows.Forms.DockStyle.Fill
        GridLevelNode7.RelationName = "Level1"
        Me.gcFA1.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode7})
        Me.gcFA1.Location = New System.Drawing.Point(0, 0)
        Me.gcFA1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gcFA1.MainView = Me.gvFA1
        Me.gcFA1.Name = "gcFA1"
        Me.gcFA1.Size = New System.Drawing.Size(179, 210)
        Me.gcFA1.TabIndex = 28
        Me.gcFA1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvFA1})
        '
        'gvFA1
        '
        Me.gvFA1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccFA1Items, Me.gccFA1Fund, Me.gccFA1T1})
        GridFormatRule5.Column = Me.gccFA1T1
        GridFormatRule5.ColumnApplyTo = Me.gccFA1T1
        GridFormatRule5.Name = "Format1"
        FormatConditionRuleExpression5.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleExpression5.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        FormatConditionRuleExpression5.Appearance.Options.UseFont = True
        FormatConditionRuleExpression5.Appearance.Options.UseForeColor = True
        FormatConditionRuleExpression5.Expression = "[PercMVNAV] <> [T1]"
        GridFormatRule5.Rule = FormatConditionRuleExpression5
        GridFormatRule6.Name = "Format0"
        FormatConditionRuleExpression6.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleExpression6.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        FormatConditionRuleExpression6.Appearance.Options.UseFont = True
        FormatConditionRuleExpression6.Appearance.Options.UseForeColor = True
        FormatConditionRuleExpression6.Expression = "[PercMVNAV] <> [T2]"
        GridFormatRule6.Rule = FormatConditionRuleExpression6
        Me.gvFA1.FormatRules.Add(GridFormatRule5)
        Me.gvFA1.FormatRules.Add(GridFormatRule6)
        Me.gvFA1.GridControl = Me.gcFA1
        Me.gvFA1.Name = "gvFA1"
        Me.gvFA1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvFA1.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvFA1.OptionsView.ColumnAutoWidth = False
        Me.gvFA1.OptionsView.EnableAppearanceEvenRow = True
        Me.gvFA1.OptionsView.ShowFooter = True
        Me.gvFA1.OptionsView.ShowGroupPanel = False
        '
        'gccFA1Items
        '
        Me.gccFA1Items.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gccFA1Items.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.gccFA1Items.AppearanceCell.Options.UseFont = True
        Me.gccFA1Items.AppearanceCell.Options.UseForeColor = True
        Me.gccFA1Items.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gccFA1Items.AppearanceHeader.Options.UseFont = True
        Me.gccFA1Items.Caption = "gccFA1Items"
        Me.gccFA1Items.FieldName = "KLSESectorName"
        Me.gccFA1Items.Name = "gccFA1Items"
        Me.gccFA1Items.OptionsColumn.AllowEdit = False
        Me.gccFA1Items.OptionsColumn.ReadOnly = True
        Me.gccFA1Items.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "KLSESectorName", "Total")})
        Me.gccFA1Items.Visible = True
        Me.gccFA1Items.VisibleIndex = 0
        Me.gccFA1Items.Width = 130
        '
        'gccFA1Fund
        '
        Me.gccFA1Fund.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gccFA1Fund.AppearanceHeader.Options.UseFont = True
        Me.gccFA1Fund.AppearanceHeader.Options.UseTextOptions = True
        Me.gccFA1Fund.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccFA1Fund.Caption = "gccFA1Fund"
        Me.gccFA1Fund.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;     -"
        Me.gccFA1Fund.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccFA1Fund.FieldName = "PercMVNAV"
        Me.gccFA1Fund.Name = "gccFA1Fund"
        Me.gccFA1Fund.OptionsColumn.AllowEdit = False
        Me.gccFA1Fund.OptionsColumn.FixedWidth = True
        Me.gccFA1Fund.OptionsColumn.ReadOnly = True
        Me.gccFA1Fund.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "PercMVNAV", "{0:#,##0.00%;(#,##0.00)%;     -}")})
        Me.gccFA1Fund.Visible = True
        Me.gccFA1Fund.VisibleIndex = 1
        Me.gccFA1Fund.Width = 70
        '
        'dpFA1C
        '
        Me.dpFA1C.Controls.Add(Me.DockPanel4_Container)
        CustomHeaderButtonImageOptions8.Image = CType(resources.GetObject("CustomHeaderButtonImageOptions8.Image"), System.Drawing.Image)
        Me.dpFA1C.CustomHeaderButtons.AddRange(New DevExpress.XtraBars.Docking2010.IButton() {New DevExpress.XtraBars.Docking.CustomHeaderButton("Preview", False, CustomHeaderButtonImageOptions8)})
        Me.dpFA1C.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.dpFA1C.ID = New System.Guid("d93cb051-fcd4-4243-a082-651d9b6556d0")
        Me.dpFA1C.Location = New System.Drawing.Point(4, 28)
        Me.dpFA1C.Name = "dpFA1C"
        Me.dpFA1C.Options.ShowMaximizeButton = False
        Me.dpFA1C.OriginalSize = New System.Drawing.Size(179, 210)
        Me.dpFA1C.Size = New System.Drawing.Size(179, 210)
        Me.dpFA1C.Text = "dpFA1C"
        '
        'DockPanel4_Container
        '
        Me.DockPanel4_Container.Controls.Add(Me.ccFA1)
        Me.DockPanel4_Container.Location = New System.Drawing.Point(0, 0)
        Me.DockPanel4_Container.Name = "DockPanel4_Container"
        Me.DockPanel4_Container.Size = New System.Drawing.Size(179, 210)
        Me.DockPanel4_Container.TabIndex = 0
        '
        'ccFA1
        '
        Me.ccFA1.DataBindings = Nothing
        Me.ccFA1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ccFA1.Legend.Name = "Default Legend"
        Me.ccFA1.Location = New System.Drawing.Point(0, 0)
        Me.ccFA1.Name = "ccFA1"
        Me.ccFA1.SeriesSerializable = New DevExpress.XtraCharts.Series(-1) {}
        Me.ccFA1.Size = New System.Drawing.Size(179, 210)
        Me.ccFA1.TabIndex = 30
        '
        'panelContainer1
        '
        Me.panelContainer1.ActiveChild = Me.dpFA2
        Me.panelContainer1.Controls.Add(Me.dpFA2)
        Me.panelContainer1.Controls.Add(Me.dpFA2C)
        Me.panelContainer1.Dock = DevExpress.XtraBars.Docking.DockingStyle.Top
        Me.panelContainer1.ID = New System.Guid("b560af59-2224-4392-8f09-dceef0babc24")
        Me.panelContainer1.Location = New System.Drawing.Point(1536, 492)
        Me.panelContainer1.Name = "panelContainer1"
        Me.panelContainer1.Options.ShowCloseButton = False
        Me.panelContainer1.Options.ShowMaximizeButton = False
        Me.panelContainer1.OriginalSize = New System.Drawing.Size(200, 234)
        Me.panelContainer1.Size = New System.Drawing.Size(187, 234)
        Me.panelContainer1.Tabbed = True
        Me.panelContainer1.Text = "panelContainer1"
        '
        'dpFA2
        '
        Me.dpFA2.Controls.Add(Me.DockPanel2_Container)
        CustomHeaderButtonImageOptions1.Image = CType(resources.GetObject("CustomHeaderButtonImageOptions1.Image"), System.Drawing.Image)
        CustomHeaderButtonImageOptions2.Image = CType(resources.GetObject("CustomHeaderButtonImageOptions2.Image"), System.Drawing.Image)
        CustomHeaderButtonImageOptions3.Image = CType(resources.GetObject("CustomHeaderButtonImageOptions3.Image"), System.Drawing.Image)
        Me.dpFA2.CustomHeaderButtons.AddRange(New DevExpress.XtraBars.Docking2010.IButton() {New DevExpress.XtraBars.Docking.CustomHeaderButton("List", False, CustomHeaderButtonImageOptions1), New DevExpress.XtraBars.Docking.CustomHeaderButton("Chart", False, CustomHeaderButtonImageOptions2), New DevExpress.XtraBars.Docking.CustomHeaderButton("Preview", False, CustomHeaderButtonImageOptions3)})
        Me.dpFA2.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.dpFA2.ID = New System.Guid("5c7e0157-6784-4f78-8954-97d0345ad19b")
        Me.dpFA2.Location = New System.Drawing.Point(4, 28)
        Me.dpFA2.Name = "dpFA2"
        Me.dpFA2.Options.ShowCloseButton = False
        Me.dpFA2.OriginalSize = New System.Drawing.Size(179, 174)
        Me.dpFA2.Size = New System.Drawing.Size(179, 174)
        Me.dpFA2.Text = "dpFA2"
        '
        'DockPanel2_Container
        '
        Me.DockPanel2_Container.Controls.Add(Me.gcFA2)
        Me.DockPanel2_Container.Location = New System.Drawing.Point(0, 0)
        Me.DockPanel2_Container.Name = "DockPanel2_Container"
        Me.DockPanel2_Container.Size = New System.Drawing.Size(179, 174)
        Me.DockPanel2_Container.TabIndex = 0
        '
        'gcFA2
        '
        Me.gcFA2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcFA2.Location = New System.Drawing.Point(0, 0)
        Me.gcFA2.MainView = Me.gvFA2
        Me.gcFA2.Name = "gcFA2"
        Me.gcFA2.Size = New System.Drawing.Size(179, 174)
        Me.gcFA2.TabIndex = 28
        Me.gcFA2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvFA2})
        '
        'gvFA2
        '
        Me.gvFA2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccFA2Items, Me.gccFA2Fund, Me.gccFA2T1})
    End Sub

End Class
