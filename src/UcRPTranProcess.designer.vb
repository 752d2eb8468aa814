Partial Class UcRPTranProcess
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.


    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule9 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue9 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule10 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue10 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule11 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue11 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule12 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue12 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule13 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue13 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRPTranProcess))
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule3 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue3 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule4 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue4 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule5 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue5 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule6 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue6 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule7 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue7 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule8 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue8 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule14 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue14 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule15 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue15 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule16 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue16 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule17 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue17 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.Col_Done = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.Col_Pending = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.Col_Failed = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GvColFileExist = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GvColBndTotal = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GvColCshTotal = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GvColEqtTotal = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GvColBndDone = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GvColCshDone = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GvColEqtDone = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridBand3 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridBand4 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.LblProcessType = New DevExpress.XtraEditors.LabelControl()
        Me.LblCycle = New DevExpress.XtraEditors.LabelControl()
        Me.BtnProcess = New DevExpress.XtraEditors.SimpleButton()
        Me.ListExtUpload = New DevExpress.XtraEditors.ListBoxControl()
        Me.RP_ChkItem = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RP_Status = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.GvTranInt = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBandProduct = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.Col_Type = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.Col_Item = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.Col_Tick = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.Col_Status = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.Col_Total = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridBandStatistic = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.Col_ProdType = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.Col_WorkSheet = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridTranInt = New DevExpress.XtraGrid.GridControl()
        Me.GrpInfo = New DevExpress.XtraEditors.GroupControl()
        Me.GrpProcessOption = New DevExpress.XtraEditors.GroupControl()
        Me.LblUTFlag = New DevExpress.XtraEditors.LabelControl()
        Me.cmbUTFlag = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.DtBizDate = New DevExpress.XtraEditors.DateEdit()
        Me.CmbIntExt = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.CmbCycle = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LblBizDate = New DevExpress.XtraEditors.LabelControl()
        Me.DvpTranProcess = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.SplitCC = New DevExpress.XtraEditors.SplitContainerControl()
        Me.GridTranExt = New DevExpress.XtraGrid.GridControl()
        Me.GvTranExt = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBandExtManager = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GvColSelection = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GvColManager = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridBandBnd = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridBandCash = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridBandEquity = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PnExternalManager = New DevExpress.XtraEditors.PanelControl()
        Me.BtnMapCashStockCode = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnMapFundCode = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.ListExtUpload, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RP_ChkItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RP_Status, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GvTranInt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridTranInt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpInfo.SuspendLayout()
        CType(Me.GrpProcessOption, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpProcessOption.SuspendLayout()
        CType(Me.cmbUTFlag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtBizDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtBizDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbIntExt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCycle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DvpTranProcess, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitCC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitCC.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitCC.Panel1.SuspendLayout()
        CType(Me.SplitCC.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitCC.Panel2.SuspendLayout()
        Me.SplitCC.SuspendLayout()
        CType(Me.GridTranExt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GvTranExt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnExternalManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnExternalManager.SuspendLayout()
        Me.SuspendLayout()
        '
        'Col_Done
        '
        Me.Col_Done.Caption = "Col_Done"
        Me.Col_Done.FieldName = "Done"
        Me.Col_Done.MinWidth = 28
        Me.Col_Done.Name = "Col_Done"
        Me.Col_Done.OptionsColumn.AllowFocus = False
        Me.Col_Done.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Done.OptionsColumn.AllowMove = False
        Me.Col_Done.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Done.OptionsColumn.ReadOnly = True
        Me.Col_Done.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        Me.Col_Done.Visible = True
        Me.Col_Done.Width = 55
        '
        'Col_Pending
        '
        Me.Col_Pending.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_Pending.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.Col_Pending.Caption = "Col_Pending"
        Me.Col_Pending.FieldName = "Pending"
        Me.Col_Pending.MinWidth = 28
        Me.Col_Pending.Name = "Col_Pending"
        Me.Col_Pending.OptionsColumn.AllowFocus = False
        Me.Col_Pending.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Pending.OptionsColumn.AllowMove = False
        Me.Col_Pending.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Pending.OptionsColumn.ReadOnly = True
        Me.Col_Pending.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        Me.Col_Pending.Visible = True
        Me.Col_Pending.Width = 73
        '
        'Col_Failed
        '
        Me.Col_Failed.Caption = "Col_Failed"
        Me.Col_Failed.FieldName = "Failed"
        Me.Col_Failed.MinWidth = 28
        Me.Col_Failed.Name = "Col_Failed"
        Me.Col_Failed.OptionsColumn.AllowFocus = False
        Me.Col_Failed.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Failed.OptionsColumn.AllowMove = False
        Me.Col_Failed.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Failed.OptionsColumn.ReadOnly = True
        Me.Col_Failed.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        Me.Col_Failed.Visible = True
        Me.Col_Failed.Width = 61
        '
        'GvColFileExist
        '
        Me.GvColFileExist.AppearanceCell.Options.UseTextOptions = True
        Me.GvColFileExist.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvColFileExist.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColFileExist.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvColFileExist.Caption = "GvColFileExist"
        Me.GvColFileExist.FieldName = "FileExist"
        Me.GvColFileExist.MinWidth = 88
        Me.GvColFileExist.Name = "GvColFileExist"
        Me.GvColFileExist.OptionsColumn.AllowEdit = False
        Me.GvColFileExist.Visible = True
        Me.GvColFileExist.Width = 130
        '
        'GvColBndTotal
        '
        Me.GvColBndTotal.AppearanceCell.Options.UseTextOptions = True
        Me.GvColBndTotal.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvColBndTotal.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColBndTotal.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvColBndTotal.Caption = "GvColBndTotal"
        Me.GvColBndTotal.FieldName = "BondTotal"
        Me.GvColBndTotal.MinWidth = 130
        Me.GvColBndTotal.Name = "GvColBndTotal"
        Me.GvColBndTotal.OptionsColumn.AllowEdit = False
        Me.GvColBndTotal.Visible = True
        Me.GvColBndTotal.Width = 130
        '
        'GvColCshTotal
        '
        Me.GvColCshTotal.AppearanceCell.Options.UseTextOptions = True
        Me.GvColCshTotal.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvColCshTotal.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColCshTotal.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvColCshTotal.Caption = "GvColCshTotal"
        Me.GvColCshTotal.FieldName = "CashTotal"
        Me.GvColCshTotal.MinWidth = 130
        Me.GvColCshTotal.Name = "GvColCshTotal"
        Me.GvColCshTotal.OptionsColumn.AllowEdit = False
        Me.GvColCshTotal.Visible = True
        Me.GvColCshTotal.Width = 130
        '
        'GvColEqtTotal
        '
        Me.GvColEqtTotal.AppearanceCell.Options.UseTextOptions = True
        Me.GvColEqtTotal.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvColEqtTotal.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColEqtTotal.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvColEqtTotal.Caption = "GvColEqtTotal"
        Me.GvColEqtTotal.FieldName = "EquityTotal"
        Me.GvColEqtTotal.MinWidth = 130
        Me.GvColEqtTotal.Name = "GvColEqtTotal"
        Me.GvColEqtTotal.OptionsColumn.AllowEdit = False
        Me.GvColEqtTotal.Visible = True
        Me.GvColEqtTotal.Width = 130
        '
        'GvColBndDone
        '
        Me.GvColBndDone.AppearanceCell.Options.UseTextOptions = True
        Me.GvColBndDone.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvColBndDone.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColBndDone.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvColBndDone.Caption = "GvColBndDone"
        Me.GvColBndDone.FieldName = "BondDone"
        Me.GvColBndDone.MinWidth = 130
        Me.GvColBndDone.Name = "GvColBndDone"
        Me.GvColBndDone.OptionsColumn.AllowEdit = False
        Me.GvColBndDone.Visible = True
        Me.GvColBndDone.Width = 130
        '
        'GvColCshDone
        '
        Me.GvColCshDone.AppearanceCell.Options.UseTextOptions = True
        Me.GvColCshDone.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvColCshDone.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColCshDone.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvColCshDone.Caption = "GvColCshDone"
        Me.GvColCshDone.FieldName = "CashDone"
        Me.GvColCshDone.MinWidth = 130
        Me.GvColCshDone.Name = "GvColCshDone"
        Me.GvColCshDone.OptionsColumn.AllowEdit = False
        Me.GvColCshDone.Visible = True
        Me.GvColCshDone.Width = 130
        '
        'GvColEqtDone
        '
        Me.GvColEqtDone.AppearanceCell.Options.UseTextOptions = True
        Me.GvColEqtDone.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvColEqtDone.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColEqtDone.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvColEqtDone.Caption = "GvColEqtDone"
        Me.GvColEqtDone.FieldName = "EquityDone"
        Me.GvColEqtDone.MinWidth = 130
        Me.GvColEqtDone.Name = "GvColEqtDone"
        Me.GvColEqtDone.OptionsColumn.AllowEdit = False
        Me.GvColEqtDone.Visible = True
        Me.GvColEqtDone.Width = 130
        '
        'GridBand3
        '
        Me.GridBand3.Caption = "gridBand1"
        Me.GridBand3.Name = "GridBand3"
        Me.GridBand3.VisibleIndex = -1
        Me.GridBand3.Width = 191
        '
        'GridBand4
        '
        Me.GridBand4.Caption = "gridBand2"
        Me.GridBand4.Name = "GridBand4"
        Me.GridBand4.VisibleIndex = -1
        Me.GridBand4.Width = 608
        '
        'LblProcessType
        '
        Me.LblProcessType.Location = New System.Drawing.Point(58, 57)
        Me.LblProcessType.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LblProcessType.Name = "LblProcessType"
        Me.LblProcessType.Size = New System.Drawing.Size(109, 19)
        Me.LblProcessType.TabIndex = 15
        Me.LblProcessType.Text = "LblProcessType"
        '
        'LblCycle
        '
        Me.LblCycle.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCycle.Location = New System.Drawing.Point(58, 99)
        Me.LblCycle.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LblCycle.Name = "LblCycle"
        Me.LblCycle.Size = New System.Drawing.Size(58, 19)
        Me.LblCycle.TabIndex = 14
        Me.LblCycle.Text = "LblCycle"
        '
        'BtnProcess
        '
        Me.BtnProcess.ImageOptions.Image = My.Resources.Resources.IconProcess32
        Me.BtnProcess.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnProcess.Location = New System.Drawing.Point(482, 118)
        Me.BtnProcess.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BtnProcess.Name = "BtnProcess"
        Me.BtnProcess.Size = New System.Drawing.Size(152, 82)
        Me.BtnProcess.TabIndex = 4
        Me.BtnProcess.Text = "BtnProcess"
        '
        'ListExtUpload
        '
        Me.ListExtUpload.Appearance.Options.UseTextOptions = True
        Me.ListExtUpload.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ListExtUpload.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListExtUpload.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListExtUpload.HorizontalScrollbar = True
        Me.ListExtUpload.Location = New System.Drawing.Point(2, 34)
        Me.ListExtUpload.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ListExtUpload.Name = "ListExtUpload"
        Me.ListExtUpload.Size = New System.Drawing.Size(374, 910)
        Me.ListExtUpload.TabIndex = 9
        '
        'RP_ChkItem
        '
        Me.RP_ChkItem.AutoHeight = False
        Me.RP_ChkItem.Caption = "Check"
        Me.RP_ChkItem.Name = "RP_ChkItem"
        Me.RP_ChkItem.ValueChecked = 1
        Me.RP_ChkItem.ValueGrayed = 0
        Me.RP_ChkItem.ValueUnchecked = 0
        '
        'RP_Status
        '
        Me.RP_Status.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RP_Status.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RP_Status.EndColor = System.Drawing.Color.Lime
        Me.RP_Status.Name = "RP_Status"
        Me.RP_Status.ProgressViewStyle = DevExpress.XtraEditors.Controls.ProgressViewStyle.Broken
        Me.RP_Status.ShowTitle = True
        Me.RP_Status.StartColor = System.Drawing.Color.Lime
        '
        'GvTranInt
        '
        Me.GvTranInt.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Blue
        Me.GvTranInt.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GvTranInt.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBandProduct, Me.GridBandStatistic})
        Me.GvTranInt.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.Col_Type, Me.Col_Tick, Me.Col_Item, Me.Col_Status, Me.Col_Total, Me.Col_Pending, Me.Col_Failed, Me.Col_Done, Me.Col_ProdType, Me.Col_WorkSheet})
        Me.GvTranInt.DetailHeight = 512
        GridFormatRule1.Column = Me.Col_Done
        GridFormatRule1.Description = Nothing
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.LightGreen
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Greater
        FormatConditionRuleValue1.Value1 = "0"
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule9.Column = Me.Col_Done
        GridFormatRule9.Description = Nothing
        GridFormatRule9.Name = "Format1"
        FormatConditionRuleValue9.Appearance.BackColor = System.Drawing.Color.White
        FormatConditionRuleValue9.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue9.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue9.Value1 = "0"
        GridFormatRule9.Rule = FormatConditionRuleValue9
        GridFormatRule10.Column = Me.Col_Pending
        GridFormatRule10.Description = Nothing
        GridFormatRule10.Name = "Format2"
        FormatConditionRuleValue10.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        FormatConditionRuleValue10.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue10.Condition = DevExpress.XtraEditors.FormatCondition.Greater
        FormatConditionRuleValue10.Value1 = "0"
        GridFormatRule10.Rule = FormatConditionRuleValue10
        GridFormatRule11.Column = Me.Col_Pending
        GridFormatRule11.Description = Nothing
        GridFormatRule11.Name = "Format3"
        FormatConditionRuleValue11.Appearance.BackColor = System.Drawing.Color.White
        FormatConditionRuleValue11.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue11.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue11.Value1 = "0"
        GridFormatRule11.Rule = FormatConditionRuleValue11
        GridFormatRule12.Column = Me.Col_Failed
        GridFormatRule12.Description = Nothing
        GridFormatRule12.Name = "Format4"
        FormatConditionRuleValue12.Appearance.BackColor = System.Drawing.Color.LightCoral
        FormatConditionRuleValue12.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue12.Condition = DevExpress.XtraEditors.FormatCondition.Greater
        FormatConditionRuleValue12.Value1 = "0"
        GridFormatRule12.Rule = FormatConditionRuleValue12
        GridFormatRule13.Column = Me.Col_Failed
        GridFormatRule13.Description = Nothing
        GridFormatRule13.Name = "Format5"
        FormatConditionRuleValue13.Appearance.BackColor = System.Drawing.Color.White
        FormatConditionRuleValue13.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue13.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue13.Value1 = "0"
        GridFormatRule13.Rule = FormatConditionRuleValue13
        Me.GvTranInt.FormatRules.Add(GridFormatRule1)
        Me.GvTranInt.FormatRules.Add(GridFormatRule9)
        Me.GvTranInt.FormatRules.Add(GridFormatRule10)
        Me.GvTranInt.FormatRules.Add(GridFormatRule11)
        Me.GvTranInt.FormatRules.Add(GridFormatRule12)
        Me.GvTranInt.FormatRules.Add(GridFormatRule13)
        Me.GvTranInt.GridControl = Me.GridTranInt
        Me.GvTranInt.Name = "GvTranInt"
        Me.GvTranInt.OptionsBehavior.AutoExpandAllGroups = True
        Me.GvTranInt.OptionsCustomization.AllowColumnMoving = False
        Me.GvTranInt.OptionsCustomization.AllowGroup = False
        Me.GvTranInt.OptionsCustomization.AllowRowSizing = True
        Me.GvTranInt.OptionsEditForm.PopupEditFormWidth = 1200
        Me.GvTranInt.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GvTranInt.OptionsView.RowAutoHeight = True
        Me.GvTranInt.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        Me.GvTranInt.OptionsView.ShowGroupPanel = False
        Me.GvTranInt.RowHeight = 0
        '
        'GridBandProduct
        '
        Me.GridBandProduct.Caption = "GridBandProduct"
        Me.GridBandProduct.Columns.Add(Me.Col_Type)
        Me.GridBandProduct.Columns.Add(Me.Col_Item)
        Me.GridBandProduct.Columns.Add(Me.Col_Tick)
        Me.GridBandProduct.Columns.Add(Me.Col_Status)
        Me.GridBandProduct.Columns.Add(Me.Col_Total)
        Me.GridBandProduct.MinWidth = 16
        Me.GridBandProduct.Name = "GridBandProduct"
        Me.GridBandProduct.VisibleIndex = 0
        Me.GridBandProduct.Width = 240
        '
        'Col_Type
        '
        Me.Col_Type.Caption = "Col_Type"
        Me.Col_Type.FieldName = "Type"
        Me.Col_Type.MinWidth = 28
        Me.Col_Type.Name = "Col_Type"
        Me.Col_Type.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Type.Width = 54
        '
        'Col_Item
        '
        Me.Col_Item.Caption = "Col_Item"
        Me.Col_Item.FieldName = "Item"
        Me.Col_Item.ImageOptions.SvgImage = CType(resources.GetObject("Col_Item.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.Col_Item.MinWidth = 28
        Me.Col_Item.Name = "Col_Item"
        Me.Col_Item.OptionsColumn.AllowFocus = False
        Me.Col_Item.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Item.OptionsColumn.AllowMove = False
        Me.Col_Item.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Item.OptionsColumn.ReadOnly = True
        Me.Col_Item.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        Me.Col_Item.Visible = True
        Me.Col_Item.Width = 61
        '
        'Col_Tick
        '
        Me.Col_Tick.Caption = "Col_Tick"
        Me.Col_Tick.ColumnEdit = Me.RP_ChkItem
        Me.Col_Tick.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col_Tick.FieldName = "iProcess"
        Me.Col_Tick.MinWidth = 28
        Me.Col_Tick.Name = "Col_Tick"
        Me.Col_Tick.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Tick.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        Me.Col_Tick.Visible = True
        Me.Col_Tick.Width = 61
        '
        'Col_Status
        '
        Me.Col_Status.Caption = "Col_Status"
        Me.Col_Status.ColumnEdit = Me.RP_Status
        Me.Col_Status.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col_Status.FieldName = "Status"
        Me.Col_Status.MinWidth = 28
        Me.Col_Status.Name = "Col_Status"
        Me.Col_Status.OptionsColumn.AllowFocus = False
        Me.Col_Status.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Status.OptionsColumn.AllowMove = False
        Me.Col_Status.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Status.OptionsColumn.ReadOnly = True
        Me.Col_Status.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        Me.Col_Status.Visible = True
        Me.Col_Status.Width = 64
        '
        'Col_Total
        '
        Me.Col_Total.Caption = "Col_Total"
        Me.Col_Total.FieldName = "Total"
        Me.Col_Total.MinWidth = 28
        Me.Col_Total.Name = "Col_Total"
        Me.Col_Total.OptionsColumn.AllowFocus = False
        Me.Col_Total.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Total.OptionsColumn.AllowMove = False
        Me.Col_Total.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Total.OptionsColumn.ReadOnly = True
        Me.Col_Total.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        Me.Col_Total.Visible = True
        Me.Col_Total.Width = 54
        '
        'GridBandStatistic
        '
        Me.GridBandStatistic.Caption = "GridBandStatistic"
        Me.GridBandStatistic.Columns.Add(Me.Col_Done)
        Me.GridBandStatistic.Columns.Add(Me.Col_Pending)
        Me.GridBandStatistic.Columns.Add(Me.Col_Failed)
        Me.GridBandStatistic.MinWidth = 28
        Me.GridBandStatistic.Name = "GridBandStatistic"
        Me.GridBandStatistic.VisibleIndex = 1
        Me.GridBandStatistic.Width = 189
        '
        'Col_ProdType
        '
        Me.Col_ProdType.Caption = "Col_ProdType"
        Me.Col_ProdType.FieldName = "qProductType"
        Me.Col_ProdType.MinWidth = 28
        Me.Col_ProdType.Name = "Col_ProdType"
        Me.Col_ProdType.Width = 112
        '
        'Col_WorkSheet
        '
        Me.Col_WorkSheet.Caption = "Col_WorkSheet"
        Me.Col_WorkSheet.FieldName = "WorkSheet"
        Me.Col_WorkSheet.MinWidth = 28
        Me.Col_WorkSheet.Name = "Col_WorkSheet"
        Me.Col_WorkSheet.Width = 112
        '
        'GridTranInt
        '
        Me.GridTranInt.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridTranInt.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GridTranInt.Location = New System.Drawing.Point(58, 232)
        Me.GridTranInt.MainView = Me.GvTranInt
        Me.GridTranInt.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GridTranInt.Name = "GridTranInt"
        Me.GridTranInt.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RP_ChkItem, Me.RP_Status})
        Me.GridTranInt.Size = New System.Drawing.Size(466, 601)
        Me.GridTranInt.TabIndex = 5
        Me.GridTranInt.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GvTranInt})
        '
        'GrpInfo
        '
        Me.GrpInfo.Controls.Add(Me.ListExtUpload)
        Me.GrpInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpInfo.Location = New System.Drawing.Point(0, 0)
        Me.GrpInfo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GrpInfo.Name = "GrpInfo"
        Me.GrpInfo.Size = New System.Drawing.Size(378, 946)
        Me.GrpInfo.TabIndex = 45
        Me.GrpInfo.Text = "GrpInfo"
        '
        'GrpProcessOption
        '
        Me.GrpProcessOption.Controls.Add(Me.LblUTFlag)
        Me.GrpProcessOption.Controls.Add(Me.cmbUTFlag)
        Me.GrpProcessOption.Controls.Add(Me.BtnProcess)
        Me.GrpProcessOption.Controls.Add(Me.DtBizDate)
        Me.GrpProcessOption.Controls.Add(Me.CmbIntExt)
        Me.GrpProcessOption.Controls.Add(Me.CmbCycle)
        Me.GrpProcessOption.Controls.Add(Me.LblBizDate)
        Me.GrpProcessOption.Controls.Add(Me.LblCycle)
        Me.GrpProcessOption.Controls.Add(Me.LblProcessType)
        Me.GrpProcessOption.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrpProcessOption.Location = New System.Drawing.Point(0, 0)
        Me.GrpProcessOption.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GrpProcessOption.Name = "GrpProcessOption"
        Me.GrpProcessOption.Size = New System.Drawing.Size(1141, 224)
        Me.GrpProcessOption.TabIndex = 46
        Me.GrpProcessOption.Text = "GrpProcessOption"
        '
        'LblUTFlag
        '
        Me.LblUTFlag.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblUTFlag.Location = New System.Drawing.Point(58, 175)
        Me.LblUTFlag.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LblUTFlag.Name = "LblUTFlag"
        Me.LblUTFlag.Size = New System.Drawing.Size(71, 19)
        Me.LblUTFlag.TabIndex = 19
        Me.LblUTFlag.Text = "LblUTFlag"
        '
        'cmbUTFlag
        '
        Me.cmbUTFlag.Location = New System.Drawing.Point(224, 170)
        Me.cmbUTFlag.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmbUTFlag.Name = "cmbUTFlag"
        Me.cmbUTFlag.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbUTFlag.Properties.Appearance.Options.UseBackColor = True
        Me.cmbUTFlag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbUTFlag.Properties.Items.AddRange(New Object() {"%% - ALL", "0 - Non Unit Trust", "1 - Unit Trust"})
        Me.cmbUTFlag.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbUTFlag.Size = New System.Drawing.Size(225, 26)
        Me.cmbUTFlag.TabIndex = 3
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.DvpTranProcess.SetValidationRule(Me.cmbUTFlag, ConditionValidationRule1)
        '
        'DtBizDate
        '
        Me.DtBizDate.EditValue = Nothing
        Me.DtBizDate.Location = New System.Drawing.Point(224, 133)
        Me.DtBizDate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DtBizDate.Name = "DtBizDate"
        Me.DtBizDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtBizDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtBizDate.Properties.ReadOnly = True
        Me.DtBizDate.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.DtBizDate.Size = New System.Drawing.Size(225, 26)
        Me.DtBizDate.TabIndex = 2
        '
        'CmbIntExt
        '
        Me.CmbIntExt.Location = New System.Drawing.Point(224, 57)
        Me.CmbIntExt.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CmbIntExt.Name = "CmbIntExt"
        Me.CmbIntExt.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbIntExt.Properties.Appearance.Options.UseBackColor = True
        Me.CmbIntExt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbIntExt.Properties.Items.AddRange(New Object() {"Internal", "External"})
        Me.CmbIntExt.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.CmbIntExt.Size = New System.Drawing.Size(225, 26)
        Me.CmbIntExt.TabIndex = 0
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.DvpTranProcess.SetValidationRule(Me.CmbIntExt, ConditionValidationRule4)
        '
        'CmbCycle
        '
        Me.CmbCycle.Location = New System.Drawing.Point(224, 95)
        Me.CmbCycle.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CmbCycle.Name = "CmbCycle"
        Me.CmbCycle.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCycle.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCycle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbCycle.Properties.Items.AddRange(New Object() {"Cycle 1", "Cycle 2"})
        Me.CmbCycle.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.CmbCycle.Size = New System.Drawing.Size(225, 26)
        Me.CmbCycle.TabIndex = 1
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.DvpTranProcess.SetValidationRule(Me.CmbCycle, ConditionValidationRule5)
        '
        'LblBizDate
        '
        Me.LblBizDate.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblBizDate.Location = New System.Drawing.Point(58, 137)
        Me.LblBizDate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LblBizDate.Name = "LblBizDate"
        Me.LblBizDate.Size = New System.Drawing.Size(73, 19)
        Me.LblBizDate.TabIndex = 17
        Me.LblBizDate.Text = "LblBizDate"
        '
        'DvpTranProcess
        '
        Me.DvpTranProcess.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'SplitCC
        '
        Me.SplitCC.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SplitCC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitCC.FixedPanel = DevExpress.XtraEditors.SplitFixedPanel.None
        Me.SplitCC.Location = New System.Drawing.Point(0, 0)
        Me.SplitCC.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.SplitCC.Name = "SplitCC"
        '
        'SplitCC.Panel1
        '
        Me.SplitCC.Panel1.Controls.Add(Me.GridTranInt)
        Me.SplitCC.Panel1.Controls.Add(Me.GridTranExt)
        Me.SplitCC.Panel1.Controls.Add(Me.PnExternalManager)
        Me.SplitCC.Panel1.Controls.Add(Me.GrpProcessOption)
        Me.SplitCC.Panel1.Text = "Panel1"
        '
        'SplitCC.Panel2
        '
        Me.SplitCC.Panel2.Controls.Add(Me.GrpInfo)
        Me.SplitCC.Panel2.Text = "Panel2"
        Me.SplitCC.Size = New System.Drawing.Size(1538, 950)
        Me.SplitCC.SplitterPosition = 1141
        Me.SplitCC.TabIndex = 47
        Me.SplitCC.Text = "SplitCC"
        '
        'GridTranExt
        '
        Me.GridTranExt.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridTranExt.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GridTranExt.Location = New System.Drawing.Point(592, 232)
        Me.GridTranExt.MainView = Me.GvTranExt
        Me.GridTranExt.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GridTranExt.Name = "GridTranExt"
        Me.GridTranExt.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1})
        Me.GridTranExt.Size = New System.Drawing.Size(470, 601)
        Me.GridTranExt.TabIndex = 6
        Me.GridTranExt.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GvTranExt})
        Me.GridTranExt.Visible = False
        '
        'GvTranExt
        '
        Me.GvTranExt.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Blue
        Me.GvTranExt.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GvTranExt.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBandExtManager, Me.GridBandBnd, Me.GridBandCash, Me.GridBandEquity})
        Me.GvTranExt.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.GvColSelection, Me.GvColManager, Me.GvColFileExist, Me.GvColBndTotal, Me.GvColBndDone, Me.GvColCshTotal, Me.GvColCshDone, Me.GvColEqtTotal, Me.GvColEqtDone})
        Me.GvTranExt.DetailHeight = 512
        GridFormatRule2.Column = Me.GvColFileExist
        GridFormatRule2.Description = Nothing
        GridFormatRule2.Name = "Format0"
        FormatConditionRuleValue2.Appearance.BackColor = System.Drawing.Color.LightGreen
        FormatConditionRuleValue2.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue2.Value1 = "Yes"
        GridFormatRule2.Rule = FormatConditionRuleValue2
        GridFormatRule3.Column = Me.GvColFileExist
        GridFormatRule3.Description = Nothing
        GridFormatRule3.Name = "Format1"
        FormatConditionRuleValue3.Appearance.BackColor = System.Drawing.Color.LightCoral
        FormatConditionRuleValue3.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue3.Condition = DevExpress.XtraEditors.FormatCondition.NotEqual
        FormatConditionRuleValue3.Value1 = "Yes"
        GridFormatRule3.Rule = FormatConditionRuleValue3
        GridFormatRule4.Column = Me.GvColBndTotal
        GridFormatRule4.Description = Nothing
        GridFormatRule4.Name = "Format2"
        FormatConditionRuleValue4.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        FormatConditionRuleValue4.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue4.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue4.Value1 = "0"
        GridFormatRule4.Rule = FormatConditionRuleValue4
        GridFormatRule5.Column = Me.GvColBndTotal
        GridFormatRule5.Description = Nothing
        GridFormatRule5.Name = "Format3"
        FormatConditionRuleValue5.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        FormatConditionRuleValue5.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue5.Condition = DevExpress.XtraEditors.FormatCondition.Greater
        FormatConditionRuleValue5.Value1 = "0"
        GridFormatRule5.Rule = FormatConditionRuleValue5
        GridFormatRule6.Column = Me.GvColCshTotal
        GridFormatRule6.Description = Nothing
        GridFormatRule6.Name = "Format4"
        FormatConditionRuleValue6.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        FormatConditionRuleValue6.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue6.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue6.Value1 = "0"
        GridFormatRule6.Rule = FormatConditionRuleValue6
        GridFormatRule7.Column = Me.GvColCshTotal
        GridFormatRule7.Description = Nothing
        GridFormatRule7.Name = "Format5"
        FormatConditionRuleValue7.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        FormatConditionRuleValue7.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue7.Condition = DevExpress.XtraEditors.FormatCondition.Greater
        FormatConditionRuleValue7.Value1 = "0"
        GridFormatRule7.Rule = FormatConditionRuleValue7
        GridFormatRule8.Column = Me.GvColEqtTotal
        GridFormatRule8.Description = Nothing
        GridFormatRule8.Name = "Format6"
        FormatConditionRuleValue8.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        FormatConditionRuleValue8.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue8.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue8.Value1 = "0"
        GridFormatRule8.Rule = FormatConditionRuleValue8
        GridFormatRule14.Column = Me.GvColEqtTotal
        GridFormatRule14.Description = Nothing
        GridFormatRule14.Name = "Format7"
        FormatConditionRuleValue14.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        FormatConditionRuleValue14.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue14.Condition = DevExpress.XtraEditors.FormatCondition.Greater
        FormatConditionRuleValue14.Value1 = "0"
        GridFormatRule14.Rule = FormatConditionRuleValue14
        GridFormatRule15.Column = Me.GvColBndDone
        GridFormatRule15.Description = Nothing
        GridFormatRule15.Name = "Format8"
        FormatConditionRuleValue15.Appearance.BackColor = System.Drawing.Color.LightGreen
        FormatConditionRuleValue15.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue15.Condition = DevExpress.XtraEditors.FormatCondition.NotEqual
        FormatConditionRuleValue15.Value1 = "0"
        GridFormatRule15.Rule = FormatConditionRuleValue15
        GridFormatRule16.Column = Me.GvColCshDone
        GridFormatRule16.Description = Nothing
        GridFormatRule16.Name = "Format9"
        FormatConditionRuleValue16.Appearance.BackColor = System.Drawing.Color.LightGreen
        FormatConditionRuleValue16.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue16.Condition = DevExpress.XtraEditors.FormatCondition.NotEqual
        FormatConditionRuleValue16.Value1 = "0"
        GridFormatRule16.Rule = FormatConditionRuleValue16
        GridFormatRule17.Column = Me.GvColEqtDone
        GridFormatRule17.Description = Nothing
        GridFormatRule17.Name = "Format10"
        FormatConditionRuleValue17.Appearance.BackColor = System.Drawing.Color.LightGreen
        FormatConditionRuleValue17.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue17.Condition = DevExpress.XtraEditors.FormatCondition.NotEqual
        FormatConditionRuleValue17.Value1 = "0"
        GridFormatRule17.Rule = FormatConditionRuleValue17
        Me.GvTranExt.FormatRules.Add(GridFormatRule2)
        Me.GvTranExt.FormatRules.Add(GridFormatRule3)
        Me.GvTranExt.FormatRules.Add(GridFormatRule4)
        Me.GvTranExt.FormatRules.Add(GridFormatRule5)
        Me.GvTranExt.FormatRules.Add(GridFormatRule6)
        Me.GvTranExt.FormatRules.Add(GridFormatRule7)
        Me.GvTranExt.FormatRules.Add(GridFormatRule8)
        Me.GvTranExt.FormatRules.Add(GridFormatRule14)
        Me.GvTranExt.FormatRules.Add(GridFormatRule15)
        Me.GvTranExt.FormatRules.Add(GridFormatRule16)
        Me.GvTranExt.FormatRules.Add(GridFormatRule17)
        Me.GvTranExt.GridControl = Me.GridTranExt
        Me.GvTranExt.Name = "GvTranExt"
        Me.GvTranExt.OptionsBehavior.AutoExpandAllGroups = True
        Me.GvTranExt.OptionsCustomization.AllowColumnMoving = False
        Me.GvTranExt.OptionsCustomization.AllowFilter = False
        Me.GvTranExt.OptionsCustomization.AllowGroup = False
        Me.GvTranExt.OptionsCustomization.AllowRowSizing = True
        Me.GvTranExt.OptionsCustomization.AllowSort = False
        Me.GvTranExt.OptionsEditForm.PopupEditFormWidth = 1200
        Me.GvTranExt.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GvTranExt.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GvTranExt.OptionsView.RowAutoHeight = True
        Me.GvTranExt.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        Me.GvTranExt.OptionsView.ShowGroupPanel = False
        Me.GvTranExt.RowHeight = 0
        '
        'GridBandExtManager
        '
        Me.GridBandExtManager.Caption = "-"
        Me.GridBandExtManager.Columns.Add(Me.GvColSelection)
        Me.GridBandExtManager.Columns.Add(Me.GvColManager)
        Me.GridBandExtManager.Columns.Add(Me.GvColFileExist)
        Me.GridBandExtManager.MinWidth = 18
        Me.GridBandExtManager.Name = "GridBandExtManager"
        Me.GridBandExtManager.VisibleIndex = 0
        Me.GridBandExtManager.Width = 609
        '
        'GvColSelection
        '
        Me.GvColSelection.AppearanceCell.Options.UseTextOptions = True
        Me.GvColSelection.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvColSelection.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColSelection.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvColSelection.Caption = "GvColSelection"
        Me.GvColSelection.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.GvColSelection.FieldName = "Select"
        Me.GvColSelection.MinWidth = 34
        Me.GvColSelection.Name = "GvColSelection"
        Me.GvColSelection.Visible = True
        Me.GvColSelection.Width = 130
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'GvColManager
        '
        Me.GvColManager.Caption = "GvColManager"
        Me.GvColManager.FieldName = "ManagerName"
        Me.GvColManager.ImageOptions.SvgImage = CType(resources.GetObject("GvColManager.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.GvColManager.MinWidth = 349
        Me.GvColManager.Name = "GvColManager"
        Me.GvColManager.OptionsColumn.AllowEdit = False
        Me.GvColManager.Visible = True
        Me.GvColManager.Width = 349
        '
        'GridBandBnd
        '
        Me.GridBandBnd.Caption = "Bond"
        Me.GridBandBnd.Columns.Add(Me.GvColBndTotal)
        Me.GridBandBnd.Columns.Add(Me.GvColBndDone)
        Me.GridBandBnd.MinWidth = 34
        Me.GridBandBnd.Name = "GridBandBnd"
        Me.GridBandBnd.VisibleIndex = 1
        Me.GridBandBnd.Width = 260
        '
        'GridBandCash
        '
        Me.GridBandCash.Caption = "Cash"
        Me.GridBandCash.Columns.Add(Me.GvColCshTotal)
        Me.GridBandCash.Columns.Add(Me.GvColCshDone)
        Me.GridBandCash.MinWidth = 18
        Me.GridBandCash.Name = "GridBandCash"
        Me.GridBandCash.VisibleIndex = 2
        Me.GridBandCash.Width = 260
        '
        'GridBandEquity
        '
        Me.GridBandEquity.Caption = "Equity"
        Me.GridBandEquity.Columns.Add(Me.GvColEqtTotal)
        Me.GridBandEquity.Columns.Add(Me.GvColEqtDone)
        Me.GridBandEquity.MinWidth = 18
        Me.GridBandEquity.Name = "GridBandEquity"
        Me.GridBandEquity.VisibleIndex = 3
        Me.GridBandEquity.Width = 260
        '
        'PnExternalManager
        '
        Me.PnExternalManager.Controls.Add(Me.BtnMapCashStockCode)
        Me.PnExternalManager.Controls.Add(Me.BtnMapFundCode)
        Me.PnExternalManager.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnExternalManager.Location = New System.Drawing.Point(0, 858)
        Me.PnExternalManager.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PnExternalManager.Name = "PnExternalManager"
        Me.PnExternalManager.Size = New System.Drawing.Size(1141, 88)
        Me.PnExternalManager.TabIndex = 47
        Me.PnExternalManager.Visible = False
        '
        'BtnMapCashStockCode
        '
        Me.BtnMapCashStockCode.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnMapCashStockCode.ImageOptions.Image = CType(resources.GetObject("BtnMapCashStockCode.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnMapCashStockCode.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnMapCashStockCode.Location = New System.Drawing.Point(154, 2)
        Me.BtnMapCashStockCode.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BtnMapCashStockCode.Name = "BtnMapCashStockCode"
        Me.BtnMapCashStockCode.Size = New System.Drawing.Size(152, 84)
        Me.BtnMapCashStockCode.TabIndex = 8
        Me.BtnMapCashStockCode.Text = "BtnMapCashStockCode"
        '
        'BtnMapFundCode
        '
        Me.BtnMapFundCode.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnMapFundCode.ImageOptions.Image = CType(resources.GetObject("BtnMapFundCode.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnMapFundCode.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnMapFundCode.Location = New System.Drawing.Point(2, 2)
        Me.BtnMapFundCode.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BtnMapFundCode.Name = "BtnMapFundCode"
        Me.BtnMapFundCode.Size = New System.Drawing.Size(152, 84)
        Me.BtnMapFundCode.TabIndex = 7
        Me.BtnMapFundCode.Text = "BtnMapFundCode"
        '
        'UcRPTranProcess
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.Controls.Add(Me.SplitCC)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "UcRPTranProcess"
        Me.Size = New System.Drawing.Size(1538, 950)
        CType(Me.ListExtUpload, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RP_ChkItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RP_Status, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GvTranInt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridTranInt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpInfo.ResumeLayout(False)
        CType(Me.GrpProcessOption, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpProcessOption.ResumeLayout(False)
        Me.GrpProcessOption.PerformLayout()
        CType(Me.cmbUTFlag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtBizDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtBizDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbIntExt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCycle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DvpTranProcess, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitCC.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitCC.Panel1.ResumeLayout(False)
        CType(Me.SplitCC.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitCC.Panel2.ResumeLayout(False)
        CType(Me.SplitCC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitCC.ResumeLayout(False)
        CType(Me.GridTranExt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GvTranExt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnExternalManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnExternalManager.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
