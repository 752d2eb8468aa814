<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UcRPPortHoldingMatch
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule3 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue3 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRPPortHoldingMatch))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim GridFormatRule9 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue9 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule10 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue10 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule11 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue11 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule4 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue4 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule5 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue5 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule6 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue6 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule7 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue7 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.GvColMatchStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColMatchStatusDesc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColExtStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColExtFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColDiffCheck = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PnLeft = New DevExpress.XtraEditors.PanelControl()
        Me.GridBroker = New DevExpress.XtraGrid.GridControl()
        Me.GridViewBroker = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColBICCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColCPCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColFileName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemBtnAction = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.PnImportButton = New DevExpress.XtraEditors.PanelControl()
        Me.BtnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnImport = New DevExpress.XtraEditors.SimpleButton()
        Me.GrpOption = New DevExpress.XtraEditors.GroupControl()
        Me.DtValueDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblValueDate = New DevExpress.XtraEditors.LabelControl()
        Me.GridMatch = New DevExpress.XtraGrid.GridControl()
        Me.GridViewMatch = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvColMFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColStockName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColIntUFV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColExtUFV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColProductType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ImageCmbMatch = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.PnButton = New DevExpress.XtraEditors.PanelControl()
        Me.BtnExcelCol = New DevExpress.XtraEditors.SimpleButton()
        Me.btnFilesMngt = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnSettLeq = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnConfirmMatch = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnBroker = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnMapStock = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnMapFund = New DevExpress.XtraEditors.SimpleButton()
        Me.GrpFilterByMatchStatus = New DevExpress.XtraEditors.GroupControl()
        Me.lblChkFilterMapError = New DevExpress.XtraEditors.LabelControl()
        Me.chkFilterMapError = New DevExpress.XtraEditors.CheckEdit()
        Me.lblChkFilterRecNotFound = New DevExpress.XtraEditors.LabelControl()
        Me.ChkFilterRecNotFound = New DevExpress.XtraEditors.CheckEdit()
        Me.lblChkFilterNotMatch = New DevExpress.XtraEditors.LabelControl()
        Me.ChkFilterNotMatch = New DevExpress.XtraEditors.CheckEdit()
        Me.lblChkFilterMatch = New DevExpress.XtraEditors.LabelControl()
        Me.ChkFilterMatch = New DevExpress.XtraEditors.CheckEdit()
        Me.TimerRefreshButton = New System.Windows.Forms.Timer(Me.components)
        CType(Me.PnLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnLeft.SuspendLayout()
        CType(Me.GridBroker, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewBroker, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemBtnAction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnImportButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnImportButton.SuspendLayout()
        CType(Me.GrpOption, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpOption.SuspendLayout()
        CType(Me.DtValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtValueDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridMatch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewMatch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCmbMatch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnButton.SuspendLayout()
        CType(Me.GrpFilterByMatchStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpFilterByMatchStatus.SuspendLayout()
        CType(Me.chkFilterMapError.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkFilterRecNotFound.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkFilterNotMatch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkFilterMatch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GvColMatchStatus
        '
        Me.GvColMatchStatus.Caption = "GvColMatchStatus"
        Me.GvColMatchStatus.FieldName = "MatchStatus"
        Me.GvColMatchStatus.Name = "GvColMatchStatus"
        '
        'GvColMatchStatusDesc
        '
        Me.GvColMatchStatusDesc.Caption = "GvColMatchStatusDesc"
        Me.GvColMatchStatusDesc.FieldName = "MatchStatusDesc"
        Me.GvColMatchStatusDesc.Name = "GvColMatchStatusDesc"
        Me.GvColMatchStatusDesc.Visible = True
        Me.GvColMatchStatusDesc.VisibleIndex = 8
        '
        'GvColExtStockCode
        '
        Me.GvColExtStockCode.Caption = "GvColExtStockCode"
        Me.GvColExtStockCode.FieldName = "ExtStockCode"
        Me.GvColExtStockCode.Name = "GvColExtStockCode"
        Me.GvColExtStockCode.Visible = True
        Me.GvColExtStockCode.VisibleIndex = 3
        '
        'GvColExtFundCode
        '
        Me.GvColExtFundCode.Caption = "GvColExtFundCode"
        Me.GvColExtFundCode.FieldName = "ExtFundCode"
        Me.GvColExtFundCode.Name = "GvColExtFundCode"
        Me.GvColExtFundCode.Visible = True
        Me.GvColExtFundCode.VisibleIndex = 4
        '
        'GvColDiffCheck
        '
        Me.GvColDiffCheck.Caption = "GvColDiffCheck"
        Me.GvColDiffCheck.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.GvColDiffCheck.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColDiffCheck.FieldName = "DiffCheck"
        Me.GvColDiffCheck.Name = "GvColDiffCheck"
        Me.GvColDiffCheck.Visible = True
        Me.GvColDiffCheck.VisibleIndex = 7
        '
        'PnLeft
        '
        Me.PnLeft.Controls.Add(Me.GridBroker)
        Me.PnLeft.Controls.Add(Me.PnImportButton)
        Me.PnLeft.Controls.Add(Me.GrpOption)
        Me.PnLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.PnLeft.Location = New System.Drawing.Point(0, 0)
        Me.PnLeft.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PnLeft.Name = "PnLeft"
        Me.PnLeft.Size = New System.Drawing.Size(408, 682)
        Me.PnLeft.TabIndex = 1
        '
        'GridBroker
        '
        Me.GridBroker.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridBroker.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridBroker.Location = New System.Drawing.Point(2, 100)
        Me.GridBroker.MainView = Me.GridViewBroker
        Me.GridBroker.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridBroker.Name = "GridBroker"
        Me.GridBroker.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemBtnAction})
        Me.GridBroker.Size = New System.Drawing.Size(404, 494)
        Me.GridBroker.TabIndex = 1
        Me.GridBroker.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewBroker})
        '
        'GridViewBroker
        '
        Me.GridViewBroker.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColBICCode, Me.gvColCPCode, Me.gvColFileName})
        GridFormatRule1.Name = "FileStatus_Ready"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.LightGreen
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = "Ready"
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule2.Name = "FileStatus_Missing"
        FormatConditionRuleValue2.Appearance.BackColor = System.Drawing.Color.LightCoral
        FormatConditionRuleValue2.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue2.Value1 = "Pending"
        GridFormatRule2.Rule = FormatConditionRuleValue2
        GridFormatRule3.Name = "FileStatus_Matched"
        FormatConditionRuleValue3.Appearance.BackColor = System.Drawing.Color.SkyBlue
        FormatConditionRuleValue3.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue3.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue3.Value1 = "Matched"
        GridFormatRule3.Rule = FormatConditionRuleValue3
        Me.GridViewBroker.FormatRules.Add(GridFormatRule1)
        Me.GridViewBroker.FormatRules.Add(GridFormatRule2)
        Me.GridViewBroker.FormatRules.Add(GridFormatRule3)
        Me.GridViewBroker.GridControl = Me.GridBroker
        Me.GridViewBroker.Name = "GridViewBroker"
        Me.GridViewBroker.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridViewBroker.OptionsCustomization.AllowFilter = False
        Me.GridViewBroker.OptionsCustomization.AllowQuickHideColumns = False
        Me.GridViewBroker.OptionsSelection.CheckBoxSelectorColumnWidth = 25
        Me.GridViewBroker.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewBroker.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridViewBroker.OptionsSelection.MultiSelect = True
        Me.GridViewBroker.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.GridViewBroker.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewBroker.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewBroker.OptionsView.ColumnAutoWidth = False
        Me.GridViewBroker.OptionsView.ShowGroupedColumns = True
        Me.GridViewBroker.OptionsView.ShowGroupPanel = False
        '
        'gvColBICCode
        '
        Me.gvColBICCode.Caption = "gvColBICCode"
        Me.gvColBICCode.FieldName = "BICCode"
        Me.gvColBICCode.Name = "gvColBICCode"
        Me.gvColBICCode.Visible = True
        Me.gvColBICCode.VisibleIndex = 1
        '
        'gvColCPCode
        '
        Me.gvColCPCode.Caption = "gvColCPCode"
        Me.gvColCPCode.FieldName = "qCPCode"
        Me.gvColCPCode.Name = "gvColCPCode"
        Me.gvColCPCode.Visible = True
        Me.gvColCPCode.VisibleIndex = 2
        '
        'gvColFileName
        '
        Me.gvColFileName.Caption = "gvColFileName"
        Me.gvColFileName.FieldName = "FileName"
        Me.gvColFileName.Name = "gvColFileName"
        Me.gvColFileName.Visible = True
        Me.gvColFileName.VisibleIndex = 3
        '
        'RepositoryItemBtnAction
        '
        Me.RepositoryItemBtnAction.AutoHeight = False
        EditorButtonImageOptions1.EnableTransparency = False
        EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions1.Image"), System.Drawing.Image)
        ToolTipTitleItem1.Text = "View Transaction(s)"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click to view Imported Transaction(s) for this broker"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        EditorButtonImageOptions2.EnableTransparency = False
        EditorButtonImageOptions2.Image = CType(resources.GetObject("EditorButtonImageOptions2.Image"), System.Drawing.Image)
        ToolTipTitleItem2.Text = "Send Upload Reminder"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Click to send Upload Reminder to this broker."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.RepositoryItemBtnAction.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, True, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, SuperToolTip1), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, True, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "", Nothing, SuperToolTip2)})
        Me.RepositoryItemBtnAction.Name = "RepositoryItemBtnAction"
        '
        'PnImportButton
        '
        Me.PnImportButton.Controls.Add(Me.BtnRefresh)
        Me.PnImportButton.Controls.Add(Me.BtnImport)
        Me.PnImportButton.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnImportButton.Location = New System.Drawing.Point(2, 594)
        Me.PnImportButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PnImportButton.Name = "PnImportButton"
        Me.PnImportButton.Size = New System.Drawing.Size(404, 86)
        Me.PnImportButton.TabIndex = 8
        '
        'BtnRefresh
        '
        Me.BtnRefresh.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnRefresh.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnRefresh.ImageOptions.Image = CType(resources.GetObject("BtnRefresh.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRefresh.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnRefresh.Location = New System.Drawing.Point(168, 2)
        Me.BtnRefresh.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnRefresh.Name = "BtnRefresh"
        Me.BtnRefresh.Size = New System.Drawing.Size(117, 82)
        Me.BtnRefresh.TabIndex = 2
        Me.BtnRefresh.Text = "BtnRefresh"
        '
        'BtnImport
        '
        Me.BtnImport.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnImport.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnImport.ImageOptions.Image = CType(resources.GetObject("BtnImport.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnImport.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnImport.Location = New System.Drawing.Point(285, 2)
        Me.BtnImport.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnImport.Name = "BtnImport"
        Me.BtnImport.Size = New System.Drawing.Size(117, 82)
        Me.BtnImport.TabIndex = 3
        Me.BtnImport.Text = "BtnImport"
        '
        'GrpOption
        '
        Me.GrpOption.Controls.Add(Me.DtValueDate)
        Me.GrpOption.Controls.Add(Me.LblValueDate)
        Me.GrpOption.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrpOption.Location = New System.Drawing.Point(2, 2)
        Me.GrpOption.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GrpOption.Name = "GrpOption"
        Me.GrpOption.Size = New System.Drawing.Size(404, 98)
        Me.GrpOption.TabIndex = 7
        Me.GrpOption.Text = "GrpOption"
        '
        'DtValueDate
        '
        Me.DtValueDate.EditValue = Nothing
        Me.DtValueDate.Location = New System.Drawing.Point(124, 50)
        Me.DtValueDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DtValueDate.Name = "DtValueDate"
        Me.DtValueDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtValueDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtValueDate.Size = New System.Drawing.Size(175, 22)
        Me.DtValueDate.TabIndex = 0
        '
        'LblValueDate
        '
        Me.LblValueDate.Location = New System.Drawing.Point(22, 54)
        Me.LblValueDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblValueDate.Name = "LblValueDate"
        Me.LblValueDate.Size = New System.Drawing.Size(74, 16)
        Me.LblValueDate.TabIndex = 6
        Me.LblValueDate.Text = "LblValueDate"
        '
        'GridMatch
        '
        Me.GridMatch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridMatch.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridMatch.Location = New System.Drawing.Point(408, 75)
        Me.GridMatch.MainView = Me.GridViewMatch
        Me.GridMatch.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridMatch.Name = "GridMatch"
        Me.GridMatch.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ImageCmbMatch})
        Me.GridMatch.Size = New System.Drawing.Size(1132, 521)
        Me.GridMatch.TabIndex = 7
        Me.GridMatch.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewMatch})
        '
        'GridViewMatch
        '
        Me.GridViewMatch.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvColMFundCode, Me.GvColStockCode, Me.GvColStockName, Me.GvColExtStockCode, Me.GvColExtFundCode, Me.GvColIntUFV, Me.GvColExtUFV, Me.GvColDiffCheck, Me.GvColMatchStatus, Me.GvColProductType, Me.GvColMatchStatusDesc})
        GridFormatRule9.Column = Me.GvColMatchStatus
        GridFormatRule9.ColumnApplyTo = Me.GvColMatchStatusDesc
        GridFormatRule9.Name = "MatchStatus_MS"
        FormatConditionRuleValue9.Appearance.BackColor = System.Drawing.Color.LightGreen
        FormatConditionRuleValue9.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue9.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue9.Value1 = "MS"
        FormatConditionRuleValue9.Value2 = ""
        GridFormatRule9.Rule = FormatConditionRuleValue9
        GridFormatRule10.Column = Me.GvColMatchStatus
        GridFormatRule10.ColumnApplyTo = Me.GvColMatchStatusDesc
        GridFormatRule10.Name = "MatchStatus_MR"
        FormatConditionRuleValue10.Appearance.BackColor = System.Drawing.Color.Khaki
        FormatConditionRuleValue10.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue10.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue10.Value1 = "MR"
        GridFormatRule10.Rule = FormatConditionRuleValue10
        GridFormatRule11.Column = Me.GvColMatchStatus
        GridFormatRule11.ColumnApplyTo = Me.GvColMatchStatusDesc
        GridFormatRule11.Name = "MatchStatus_ME"
        FormatConditionRuleValue11.Appearance.BackColor = System.Drawing.Color.Moccasin
        FormatConditionRuleValue11.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue11.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue11.Value1 = "ME"
        GridFormatRule11.Rule = FormatConditionRuleValue11
        GridFormatRule4.Column = Me.GvColMatchStatus
        GridFormatRule4.ColumnApplyTo = Me.GvColMatchStatusDesc
        GridFormatRule4.Name = "MatchStatus_MF"
        FormatConditionRuleValue4.Appearance.BackColor = System.Drawing.Color.LightCoral
        FormatConditionRuleValue4.Appearance.ForeColor = System.Drawing.Color.Black
        FormatConditionRuleValue4.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue4.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue4.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue4.Value1 = "MF"
        GridFormatRule4.Rule = FormatConditionRuleValue4
        GridFormatRule5.Column = Me.GvColExtStockCode
        GridFormatRule5.ColumnApplyTo = Me.GvColExtStockCode
        GridFormatRule5.Name = "StockCode_NA"
        FormatConditionRuleValue5.Appearance.BackColor = System.Drawing.Color.LightCoral
        FormatConditionRuleValue5.Appearance.ForeColor = System.Drawing.Color.White
        FormatConditionRuleValue5.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue5.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue5.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue5.Value1 = "N/A"
        GridFormatRule5.Rule = FormatConditionRuleValue5
        GridFormatRule6.Column = Me.GvColExtFundCode
        GridFormatRule6.ColumnApplyTo = Me.GvColExtFundCode
        GridFormatRule6.Name = "FundCode_NA"
        FormatConditionRuleValue6.Appearance.BackColor = System.Drawing.Color.LightCoral
        FormatConditionRuleValue6.Appearance.ForeColor = System.Drawing.Color.White
        FormatConditionRuleValue6.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue6.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue6.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue6.Value1 = "N/A"
        GridFormatRule6.Rule = FormatConditionRuleValue6
        GridFormatRule7.Column = Me.GvColDiffCheck
        GridFormatRule7.ColumnApplyTo = Me.GvColDiffCheck
        GridFormatRule7.Name = "QTY_Diff"
        FormatConditionRuleValue7.Appearance.BackColor = System.Drawing.Color.Salmon
        FormatConditionRuleValue7.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue7.Condition = DevExpress.XtraEditors.FormatCondition.NotEqual
        FormatConditionRuleValue7.Value1 = New Decimal(New Integer() {0, 0, 0, 0})
        GridFormatRule7.Rule = FormatConditionRuleValue7
        Me.GridViewMatch.FormatRules.Add(GridFormatRule9)
        Me.GridViewMatch.FormatRules.Add(GridFormatRule10)
        Me.GridViewMatch.FormatRules.Add(GridFormatRule11)
        Me.GridViewMatch.FormatRules.Add(GridFormatRule4)
        Me.GridViewMatch.FormatRules.Add(GridFormatRule5)
        Me.GridViewMatch.FormatRules.Add(GridFormatRule6)
        Me.GridViewMatch.FormatRules.Add(GridFormatRule7)
        Me.GridViewMatch.GridControl = Me.GridMatch
        Me.GridViewMatch.GroupCount = 1
        Me.GridViewMatch.Name = "GridViewMatch"
        Me.GridViewMatch.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridViewMatch.OptionsBehavior.Editable = False
        Me.GridViewMatch.OptionsBehavior.ReadOnly = True
        Me.GridViewMatch.OptionsCustomization.AllowColumnMoving = False
        Me.GridViewMatch.OptionsCustomization.AllowSort = False
        Me.GridViewMatch.OptionsSelection.CheckBoxSelectorColumnWidth = 30
        Me.GridViewMatch.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewMatch.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridViewMatch.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.GridViewMatch.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridViewMatch.OptionsView.ColumnAutoWidth = False
        Me.GridViewMatch.OptionsView.ShowGroupedColumns = True
        Me.GridViewMatch.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GvColMFundCode, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GvColMFundCode
        '
        Me.GvColMFundCode.Caption = "GvColMFundCode"
        Me.GvColMFundCode.FieldName = "qFundCode"
        Me.GvColMFundCode.Name = "GvColMFundCode"
        Me.GvColMFundCode.Visible = True
        Me.GvColMFundCode.VisibleIndex = 0
        '
        'GvColStockCode
        '
        Me.GvColStockCode.Caption = "GvColStockCode"
        Me.GvColStockCode.FieldName = "qStockCode"
        Me.GvColStockCode.Name = "GvColStockCode"
        Me.GvColStockCode.Visible = True
        Me.GvColStockCode.VisibleIndex = 1
        '
        'GvColStockName
        '
        Me.GvColStockName.Caption = "GvColStockName"
        Me.GvColStockName.FieldName = "StockName"
        Me.GvColStockName.Name = "GvColStockName"
        Me.GvColStockName.Visible = True
        Me.GvColStockName.VisibleIndex = 2
        '
        'GvColIntUFV
        '
        Me.GvColIntUFV.Caption = "GvColIntUFV"
        Me.GvColIntUFV.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.GvColIntUFV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColIntUFV.FieldName = "AdjUFV"
        Me.GvColIntUFV.Name = "GvColIntUFV"
        Me.GvColIntUFV.Visible = True
        Me.GvColIntUFV.VisibleIndex = 5
        '
        'GvColExtUFV
        '
        Me.GvColExtUFV.Caption = "GvColExtUFV"
        Me.GvColExtUFV.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.GvColExtUFV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColExtUFV.FieldName = "ExtUFV"
        Me.GvColExtUFV.Name = "GvColExtUFV"
        Me.GvColExtUFV.Visible = True
        Me.GvColExtUFV.VisibleIndex = 6
        '
        'GvColProductType
        '
        Me.GvColProductType.Caption = "GvColProductType"
        Me.GvColProductType.FieldName = "qProductType"
        Me.GvColProductType.Name = "GvColProductType"
        '
        'ImageCmbMatch
        '
        Me.ImageCmbMatch.AutoHeight = False
        Me.ImageCmbMatch.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ImageCmbMatch.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Pending", "P", 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Matched", "M", 1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Tolerance Matched", "TM", 2), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Force Matched", "FM", 3), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Not Match", "NM", 4)})
        Me.ImageCmbMatch.Name = "ImageCmbMatch"
        '
        'PnButton
        '
        Me.PnButton.Controls.Add(Me.BtnExcelCol)
        Me.PnButton.Controls.Add(Me.btnFilesMngt)
        Me.PnButton.Controls.Add(Me.BtnSettLeq)
        Me.PnButton.Controls.Add(Me.BtnConfirmMatch)
        Me.PnButton.Controls.Add(Me.BtnBroker)
        Me.PnButton.Controls.Add(Me.BtnMapStock)
        Me.PnButton.Controls.Add(Me.BtnMapFund)
        Me.PnButton.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnButton.Location = New System.Drawing.Point(408, 596)
        Me.PnButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PnButton.Name = "PnButton"
        Me.PnButton.Size = New System.Drawing.Size(1132, 86)
        Me.PnButton.TabIndex = 6
        '
        'BtnExcelCol
        '
        Me.BtnExcelCol.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnExcelCol.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnExcelCol.ImageOptions.Image = CType(resources.GetObject("BtnExcelCol.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnExcelCol.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnExcelCol.Location = New System.Drawing.Point(464, 2)
        Me.BtnExcelCol.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnExcelCol.Name = "BtnExcelCol"
        Me.BtnExcelCol.Size = New System.Drawing.Size(96, 82)
        Me.BtnExcelCol.TabIndex = 57
        Me.BtnExcelCol.Text = "BtnExcelCol"
        '
        'btnFilesMngt
        '
        Me.btnFilesMngt.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnFilesMngt.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnFilesMngt.ImageOptions.Image = CType(resources.GetObject("btnFilesMngt.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFilesMngt.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnFilesMngt.Location = New System.Drawing.Point(368, 2)
        Me.btnFilesMngt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnFilesMngt.Name = "btnFilesMngt"
        Me.btnFilesMngt.Size = New System.Drawing.Size(96, 82)
        Me.btnFilesMngt.TabIndex = 55
        Me.btnFilesMngt.Text = "btnFilesMngt"
        Me.btnFilesMngt.Visible = False
        '
        'BtnSettLeq
        '
        Me.BtnSettLeq.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnSettLeq.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnSettLeq.ImageOptions.Image = CType(resources.GetObject("BtnSettLeq.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSettLeq.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnSettLeq.Location = New System.Drawing.Point(272, 2)
        Me.BtnSettLeq.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnSettLeq.Name = "BtnSettLeq"
        Me.BtnSettLeq.Size = New System.Drawing.Size(96, 82)
        Me.BtnSettLeq.TabIndex = 56
        Me.BtnSettLeq.Text = "BtnSettLeq"
        '
        'BtnConfirmMatch
        '
        Me.BtnConfirmMatch.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnConfirmMatch.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnConfirmMatch.ImageOptions.Image = My.Resources.Resources.Print
        Me.BtnConfirmMatch.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnConfirmMatch.Location = New System.Drawing.Point(984, 2)
        Me.BtnConfirmMatch.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnConfirmMatch.Name = "BtnConfirmMatch"
        Me.BtnConfirmMatch.Size = New System.Drawing.Size(146, 82)
        Me.BtnConfirmMatch.TabIndex = 5
        Me.BtnConfirmMatch.Text = "BtnConfirmMatch"
        '
        'BtnBroker
        '
        Me.BtnBroker.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnBroker.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnBroker.ImageOptions.Image = CType(resources.GetObject("BtnBroker.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnBroker.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnBroker.Location = New System.Drawing.Point(176, 2)
        Me.BtnBroker.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnBroker.Name = "BtnBroker"
        Me.BtnBroker.Size = New System.Drawing.Size(96, 82)
        Me.BtnBroker.TabIndex = 54
        Me.BtnBroker.Text = "BtnBroker"
        '
        'BtnMapStock
        '
        Me.BtnMapStock.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnMapStock.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnMapStock.ImageOptions.Image = CType(resources.GetObject("BtnMapStock.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnMapStock.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnMapStock.Location = New System.Drawing.Point(89, 2)
        Me.BtnMapStock.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnMapStock.Name = "BtnMapStock"
        Me.BtnMapStock.Size = New System.Drawing.Size(87, 82)
        Me.BtnMapStock.TabIndex = 50
        Me.BtnMapStock.Text = "BtnMapStock"
        '
        'BtnMapFund
        '
        Me.BtnMapFund.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnMapFund.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnMapFund.ImageOptions.Image = CType(resources.GetObject("BtnMapFund.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnMapFund.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnMapFund.Location = New System.Drawing.Point(2, 2)
        Me.BtnMapFund.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnMapFund.Name = "BtnMapFund"
        Me.BtnMapFund.Size = New System.Drawing.Size(87, 82)
        Me.BtnMapFund.TabIndex = 51
        Me.BtnMapFund.Text = "BtnMapFund"
        '
        'GrpFilterByMatchStatus
        '
        Me.GrpFilterByMatchStatus.Appearance.Image = CType(resources.GetObject("GrpFilterByMatchStatus.Appearance.Image"), System.Drawing.Image)
        Me.GrpFilterByMatchStatus.Appearance.Options.UseImage = True
        Me.GrpFilterByMatchStatus.Controls.Add(Me.lblChkFilterMapError)
        Me.GrpFilterByMatchStatus.Controls.Add(Me.chkFilterMapError)
        Me.GrpFilterByMatchStatus.Controls.Add(Me.lblChkFilterRecNotFound)
        Me.GrpFilterByMatchStatus.Controls.Add(Me.ChkFilterRecNotFound)
        Me.GrpFilterByMatchStatus.Controls.Add(Me.lblChkFilterNotMatch)
        Me.GrpFilterByMatchStatus.Controls.Add(Me.ChkFilterNotMatch)
        Me.GrpFilterByMatchStatus.Controls.Add(Me.lblChkFilterMatch)
        Me.GrpFilterByMatchStatus.Controls.Add(Me.ChkFilterMatch)
        Me.GrpFilterByMatchStatus.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrpFilterByMatchStatus.Location = New System.Drawing.Point(408, 0)
        Me.GrpFilterByMatchStatus.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GrpFilterByMatchStatus.Name = "GrpFilterByMatchStatus"
        Me.GrpFilterByMatchStatus.Size = New System.Drawing.Size(1132, 75)
        Me.GrpFilterByMatchStatus.TabIndex = 5
        Me.GrpFilterByMatchStatus.Text = "GrpFilterByMatchStatus"
        '
        'lblChkFilterMapError
        '
        Me.lblChkFilterMapError.Appearance.Image = CType(resources.GetObject("lblChkFilterMapError.Appearance.Image"), System.Drawing.Image)
        Me.lblChkFilterMapError.Appearance.ImageIndex = 4
        Me.lblChkFilterMapError.Appearance.Options.UseImage = True
        Me.lblChkFilterMapError.Appearance.Options.UseImageIndex = True
        Me.lblChkFilterMapError.Appearance.Options.UseImageList = True
        Me.lblChkFilterMapError.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblChkFilterMapError.Location = New System.Drawing.Point(567, 38)
        Me.lblChkFilterMapError.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblChkFilterMapError.Name = "lblChkFilterMapError"
        Me.lblChkFilterMapError.Size = New System.Drawing.Size(102, 20)
        Me.lblChkFilterMapError.TabIndex = 14
        Me.lblChkFilterMapError.Text = "Mapping Error"
        '
        'chkFilterMapError
        '
        Me.chkFilterMapError.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.chkFilterMapError.Location = New System.Drawing.Point(541, 39)
        Me.chkFilterMapError.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkFilterMapError.Name = "chkFilterMapError"
        Me.chkFilterMapError.Properties.Caption = ""
        Me.chkFilterMapError.Properties.ImageIndexChecked = 1
        Me.chkFilterMapError.Properties.ImageIndexGrayed = 1
        Me.chkFilterMapError.Properties.ImageIndexUnchecked = 1
        Me.chkFilterMapError.Size = New System.Drawing.Size(19, 19)
        Me.chkFilterMapError.TabIndex = 13
        '
        'lblChkFilterRecNotFound
        '
        Me.lblChkFilterRecNotFound.Appearance.Image = CType(resources.GetObject("lblChkFilterRecNotFound.Appearance.Image"), System.Drawing.Image)
        Me.lblChkFilterRecNotFound.Appearance.ImageIndex = 4
        Me.lblChkFilterRecNotFound.Appearance.Options.UseImage = True
        Me.lblChkFilterRecNotFound.Appearance.Options.UseImageIndex = True
        Me.lblChkFilterRecNotFound.Appearance.Options.UseImageList = True
        Me.lblChkFilterRecNotFound.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblChkFilterRecNotFound.Location = New System.Drawing.Point(367, 38)
        Me.lblChkFilterRecNotFound.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblChkFilterRecNotFound.Name = "lblChkFilterRecNotFound"
        Me.lblChkFilterRecNotFound.Size = New System.Drawing.Size(129, 20)
        Me.lblChkFilterRecNotFound.TabIndex = 12
        Me.lblChkFilterRecNotFound.Text = "Records Not Found"
        '
        'ChkFilterRecNotFound
        '
        Me.ChkFilterRecNotFound.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ChkFilterRecNotFound.Location = New System.Drawing.Point(342, 38)
        Me.ChkFilterRecNotFound.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ChkFilterRecNotFound.Name = "ChkFilterRecNotFound"
        Me.ChkFilterRecNotFound.Properties.Caption = ""
        Me.ChkFilterRecNotFound.Properties.ImageIndexChecked = 1
        Me.ChkFilterRecNotFound.Properties.ImageIndexGrayed = 1
        Me.ChkFilterRecNotFound.Properties.ImageIndexUnchecked = 1
        Me.ChkFilterRecNotFound.Size = New System.Drawing.Size(19, 19)
        Me.ChkFilterRecNotFound.TabIndex = 11
        '
        'lblChkFilterNotMatch
        '
        Me.lblChkFilterNotMatch.Appearance.Image = CType(resources.GetObject("lblChkFilterNotMatch.Appearance.Image"), System.Drawing.Image)
        Me.lblChkFilterNotMatch.Appearance.ImageIndex = 4
        Me.lblChkFilterNotMatch.Appearance.Options.UseImage = True
        Me.lblChkFilterNotMatch.Appearance.Options.UseImageIndex = True
        Me.lblChkFilterNotMatch.Appearance.Options.UseImageList = True
        Me.lblChkFilterNotMatch.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblChkFilterNotMatch.Location = New System.Drawing.Point(213, 36)
        Me.lblChkFilterNotMatch.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblChkFilterNotMatch.Name = "lblChkFilterNotMatch"
        Me.lblChkFilterNotMatch.Size = New System.Drawing.Size(78, 20)
        Me.lblChkFilterNotMatch.TabIndex = 10
        Me.lblChkFilterNotMatch.Text = "Not Match"
        '
        'ChkFilterNotMatch
        '
        Me.ChkFilterNotMatch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ChkFilterNotMatch.Location = New System.Drawing.Point(188, 37)
        Me.ChkFilterNotMatch.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ChkFilterNotMatch.Name = "ChkFilterNotMatch"
        Me.ChkFilterNotMatch.Properties.Caption = ""
        Me.ChkFilterNotMatch.Properties.ImageIndexChecked = 1
        Me.ChkFilterNotMatch.Properties.ImageIndexGrayed = 1
        Me.ChkFilterNotMatch.Properties.ImageIndexUnchecked = 1
        Me.ChkFilterNotMatch.Size = New System.Drawing.Size(19, 19)
        Me.ChkFilterNotMatch.TabIndex = 5
        '
        'lblChkFilterMatch
        '
        Me.lblChkFilterMatch.Appearance.Image = CType(resources.GetObject("lblChkFilterMatch.Appearance.Image"), System.Drawing.Image)
        Me.lblChkFilterMatch.Appearance.ImageIndex = 1
        Me.lblChkFilterMatch.Appearance.Options.UseImage = True
        Me.lblChkFilterMatch.Appearance.Options.UseImageIndex = True
        Me.lblChkFilterMatch.Appearance.Options.UseImageList = True
        Me.lblChkFilterMatch.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblChkFilterMatch.Location = New System.Drawing.Point(68, 37)
        Me.lblChkFilterMatch.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblChkFilterMatch.Name = "lblChkFilterMatch"
        Me.lblChkFilterMatch.Size = New System.Drawing.Size(69, 20)
        Me.lblChkFilterMatch.TabIndex = 2
        Me.lblChkFilterMatch.Text = "Matched"
        '
        'ChkFilterMatch
        '
        Me.ChkFilterMatch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ChkFilterMatch.Location = New System.Drawing.Point(42, 37)
        Me.ChkFilterMatch.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ChkFilterMatch.Name = "ChkFilterMatch"
        Me.ChkFilterMatch.Properties.Caption = ""
        Me.ChkFilterMatch.Properties.ImageIndexChecked = 1
        Me.ChkFilterMatch.Properties.ImageIndexGrayed = 1
        Me.ChkFilterMatch.Properties.ImageIndexUnchecked = 1
        Me.ChkFilterMatch.Size = New System.Drawing.Size(19, 19)
        Me.ChkFilterMatch.TabIndex = 1
        '
        'TimerRefreshButton
        '
        Me.TimerRefreshButton.Interval = 20000
        '
        'UcRPPortHoldingMatch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridMatch)
        Me.Controls.Add(Me.PnButton)
        Me.Controls.Add(Me.GrpFilterByMatchStatus)
        Me.Controls.Add(Me.PnLeft)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "UcRPPortHoldingMatch"
        Me.Size = New System.Drawing.Size(1540, 682)
        CType(Me.PnLeft, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnLeft.ResumeLayout(False)
        CType(Me.GridBroker, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewBroker, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemBtnAction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnImportButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnImportButton.ResumeLayout(False)
        CType(Me.GrpOption, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpOption.ResumeLayout(False)
        Me.GrpOption.PerformLayout()
        CType(Me.DtValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtValueDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridMatch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewMatch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCmbMatch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnButton.ResumeLayout(False)
        CType(Me.GrpFilterByMatchStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpFilterByMatchStatus.ResumeLayout(False)
        Me.GrpFilterByMatchStatus.PerformLayout()
        CType(Me.chkFilterMapError.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkFilterRecNotFound.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkFilterNotMatch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkFilterMatch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PnLeft As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridBroker As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewBroker As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemBtnAction As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents PnImportButton As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnImport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GrpOption As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DtValueDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblValueDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridMatch As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewMatch As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ImageCmbMatch As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents PnButton As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnConfirmMatch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnBroker As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnMapStock As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnMapFund As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GrpFilterByMatchStatus As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblChkFilterNotMatch As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ChkFilterNotMatch As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblChkFilterMatch As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ChkFilterMatch As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GvColMFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColStockName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColProductType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColIntUFV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColExtUFV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TimerRefreshButton As System.Windows.Forms.Timer
    Friend WithEvents gvColFileName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColBICCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColCPCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColExtFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColExtStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColDiffCheck As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColMatchStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblChkFilterRecNotFound As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ChkFilterRecNotFound As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblChkFilterMapError As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkFilterMapError As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GvColMatchStatusDesc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnFilesMngt As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnSettLeq As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnExcelCol As DevExpress.XtraEditors.SimpleButton
End Class
