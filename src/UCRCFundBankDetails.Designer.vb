Partial Class UCRCFundBankDetails
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.   
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.GvAdditionalCash = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvCashAvailable = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvEffectiveBankBalance = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcCashFlowInfo = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.GCBank = New DevExpress.XtraGrid.GridControl()
        Me.GvBank = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvSelect = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvTrustee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvFundName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvFund = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvCapitalInOut = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvActualBankBalance = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvGLBankBalance = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvInflow = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvOutflow = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvPlaceFlag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvUnsettle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvT1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvT2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvT3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvTTotal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvGroup = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.ceExcludeUnsettle = New DevExpress.XtraEditors.CheckEdit()
        Me.ceTodayPlacement = New DevExpress.XtraEditors.CheckEdit()
        Me.ceCBCC = New DevExpress.XtraEditors.CheckEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.cmbGroup = New FendarenControls.FendarenLookUpEdit()
        Me.lblGroup = New DevExpress.XtraEditors.LabelControl()
        Me.ceCashProjection = New DevExpress.XtraEditors.CheckEdit()
        Me.CmbCurrency = New FendarenControls.FendarenLookUpEdit()
        Me.LblCurrency = New DevExpress.XtraEditors.LabelControl()
        Me.LblCashDisplay = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnAddNew = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.lblNewEdit = New DevExpress.XtraEditors.LabelControl()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnLoadAll = New DevExpress.XtraEditors.SimpleButton()
        Me.dvpLoad = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.gcCashFlowInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcCashFlowInfo.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.GCBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GvBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.ceExcludeUnsettle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceTodayPlacement.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceCBCC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.cmbGroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceCashProjection.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.dvpLoad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GvAdditionalCash
        '
        Me.GvAdditionalCash.AppearanceCell.BackColor = System.Drawing.Color.LightGreen
        Me.GvAdditionalCash.AppearanceCell.Options.UseBackColor = True
        Me.GvAdditionalCash.Caption = "GvAdditionalCash"
        Me.GvAdditionalCash.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvAdditionalCash.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvAdditionalCash.FieldName = "AdditionalCash"
        Me.GvAdditionalCash.MinWidth = 100
        Me.GvAdditionalCash.Name = "GvAdditionalCash"
        Me.GvAdditionalCash.Visible = True
        Me.GvAdditionalCash.VisibleIndex = 4
        Me.GvAdditionalCash.Width = 121
        '
        'GvCashAvailable
        '
        Me.GvCashAvailable.AppearanceCell.BackColor = System.Drawing.Color.LightYellow
        Me.GvCashAvailable.AppearanceCell.Options.UseBackColor = True
        Me.GvCashAvailable.Caption = "GvCashAvailable"
        Me.GvCashAvailable.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvCashAvailable.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvCashAvailable.FieldName = "CashAvailable"
        Me.GvCashAvailable.MinWidth = 120
        Me.GvCashAvailable.Name = "GvCashAvailable"
        Me.GvCashAvailable.OptionsColumn.AllowEdit = False
        Me.GvCashAvailable.OptionsColumn.FixedWidth = True
        Me.GvCashAvailable.Visible = True
        Me.GvCashAvailable.VisibleIndex = 11
        Me.GvCashAvailable.Width = 120
        '
        'GvEffectiveBankBalance
        '
        Me.GvEffectiveBankBalance.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.GvEffectiveBankBalance.AppearanceCell.Options.UseBackColor = True
        Me.GvEffectiveBankBalance.Caption = "GvEffectiveBankBalance"
        Me.GvEffectiveBankBalance.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvEffectiveBankBalance.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvEffectiveBankBalance.FieldName = "EffectiveBankBalance"
        Me.GvEffectiveBankBalance.MinWidth = 100
        Me.GvEffectiveBankBalance.Name = "GvEffectiveBankBalance"
        Me.GvEffectiveBankBalance.OptionsColumn.AllowEdit = False
        Me.GvEffectiveBankBalance.OptionsColumn.FixedWidth = True
        Me.GvEffectiveBankBalance.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "EffectiveBankBalance", "{0}:{1}{2}")})
        Me.GvEffectiveBankBalance.Visible = True
        Me.GvEffectiveBankBalance.VisibleIndex = 8
        Me.GvEffectiveBankBalance.Width = 100
        '
        'gcCashFlowInfo
        '
        Me.gcCashFlowInfo.Controls.Add(Me.PanelControl4)
        Me.gcCashFlowInfo.Controls.Add(Me.PanelControl3)
        Me.gcCashFlowInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcCashFlowInfo.Location = New System.Drawing.Point(0, 0)
        Me.gcCashFlowInfo.Name = "gcCashFlowInfo"
        Me.gcCashFlowInfo.Size = New System.Drawing.Size(1226, 605)
        Me.gcCashFlowInfo.TabIndex = 0
        Me.gcCashFlowInfo.Text = "gcCashFlowInfo"
        '
        'PanelControl4
        '
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.GCBank)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl4.Location = New System.Drawing.Point(2, 130)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(1222, 473)
        Me.PanelControl4.TabIndex = 5
        '
        'GCBank
        '
        Me.GCBank.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GCBank.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(2)
        Me.GCBank.Location = New System.Drawing.Point(0, 0)
        Me.GCBank.MainView = Me.GvBank
        Me.GCBank.Margin = New System.Windows.Forms.Padding(2)
        Me.GCBank.Name = "GCBank"
        Me.GCBank.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1})
        Me.GCBank.Size = New System.Drawing.Size(1222, 473)
        Me.GCBank.TabIndex = 19
        Me.GCBank.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GvBank, Me.GridView3})
        '
        'GvBank
        '
        Me.GvBank.AppearancePrint.EvenRow.BackColor = System.Drawing.Color.White
        Me.GvBank.AppearancePrint.EvenRow.BackColor2 = System.Drawing.Color.White
        Me.GvBank.AppearancePrint.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GvBank.AppearancePrint.GroupFooter.Options.UseForeColor = True
        Me.GvBank.AppearancePrint.GroupFooter.Options.UseTextOptions = True
        Me.GvBank.AppearancePrint.OddRow.BackColor = System.Drawing.Color.White
        Me.GvBank.AppearancePrint.Preview.BackColor = System.Drawing.Color.White
        Me.GvBank.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvSelect, Me.GvTrustee, Me.GvFundName, Me.GvFund, Me.GvCurrency, Me.GvAdditionalCash, Me.GvCapitalInOut, Me.GvActualBankBalance, Me.GvGLBankBalance, Me.GvEffectiveBankBalance, Me.GvInflow, Me.GvOutflow, Me.GvCashAvailable, Me.GvPlaceFlag, Me.GvUnsettle, Me.GvT1, Me.GvT2, Me.GvT3, Me.GvTTotal, Me.GvGroup})
        StyleFormatCondition1.Column = Me.GvAdditionalCash
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.GreaterOrEqual
        StyleFormatCondition1.Expression = " [GcAdditionalCash]>= 0"
        Me.GvBank.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1})
        Me.GvBank.GridControl = Me.GCBank
        Me.GvBank.GroupCount = 1
        Me.GvBank.GroupFormat = "{0}:{1}:{2}"
        Me.GvBank.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "EffectiveBankBalance", Me.GvEffectiveBankBalance, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Inflow", Me.GvInflow, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Outflow", Me.GvOutflow, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CashAvailable", Me.GvCashAvailable, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CPTT", Me.GvTTotal, "{0:n2}")})
        Me.GvBank.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GvBank.Name = "GvBank"
        Me.GvBank.OptionsBehavior.AutoExpandAllGroups = True
        Me.GvBank.OptionsDetail.SmartDetailExpandButtonMode = DevExpress.XtraGrid.Views.Grid.DetailExpandButtonMode.CheckDefaultDetail
        Me.GvBank.OptionsPrint.PrintDetails = True
        Me.GvBank.OptionsPrint.PrintPreview = True
        Me.GvBank.OptionsPrint.PrintVertLines = False
        Me.GvBank.OptionsSelection.MultiSelect = True
        Me.GvBank.OptionsView.BestFitMaxRowCount = 1
        Me.GvBank.OptionsView.ColumnAutoWidth = False
        Me.GvBank.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.GvBank.OptionsView.ShowGroupPanel = False
        Me.GvBank.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GvGroup, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.GvBank.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        '
        'GvSelect
        '
        Me.GvSelect.Caption = "GvSelect"
        Me.GvSelect.FieldName = "Select"
        Me.GvSelect.Name = "GvSelect"
        Me.GvSelect.UnboundType = DevExpress.Data.UnboundColumnType.[Boolean]
        Me.GvSelect.Visible = True
        Me.GvSelect.VisibleIndex = 0
        '
        'GvTrustee
        '
        Me.GvTrustee.Caption = "GvTrustee"
        Me.GvTrustee.FieldName = "qCPCode"
        Me.GvTrustee.Name = "GvTrustee"
        '
        'GvFundName
        '
        Me.GvFundName.Caption = "GvFundName"
        Me.GvFundName.FieldName = "FundName"
        Me.GvFundName.MinWidth = 200
        Me.GvFundName.Name = "GvFundName"
        Me.GvFundName.OptionsColumn.AllowEdit = False
        Me.GvFundName.Visible = True
        Me.GvFundName.VisibleIndex = 1
        Me.GvFundName.Width = 221
        '
        'GvFund
        '
        Me.GvFund.Caption = "GvFund"
        Me.GvFund.FieldName = "qFundCode"
        Me.GvFund.MinWidth = 80
        Me.GvFund.Name = "GvFund"
        Me.GvFund.OptionsColumn.AllowEdit = False
        Me.GvFund.OptionsColumn.FixedWidth = True
        Me.GvFund.Visible = True
        Me.GvFund.VisibleIndex = 2
        Me.GvFund.Width = 80
        '
        'GvCurrency
        '
        Me.GvCurrency.Caption = "GvCurrency"
        Me.GvCurrency.FieldName = "qCurrencyCode"
        Me.GvCurrency.Name = "GvCurrency"
        Me.GvCurrency.OptionsColumn.AllowEdit = False
        Me.GvCurrency.Visible = True
        Me.GvCurrency.VisibleIndex = 3
        '
        'GvCapitalInOut
        '
        Me.GvCapitalInOut.AppearanceCell.BackColor = System.Drawing.Color.LightGreen
        Me.GvCapitalInOut.AppearanceCell.Options.UseBackColor = True
        Me.GvCapitalInOut.Caption = "GvCapitalInOut"
        Me.GvCapitalInOut.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvCapitalInOut.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvCapitalInOut.FieldName = "CapitalInOut"
        Me.GvCapitalInOut.MinWidth = 100
        Me.GvCapitalInOut.Name = "GvCapitalInOut"
        Me.GvCapitalInOut.Visible = True
        Me.GvCapitalInOut.VisibleIndex = 5
        Me.GvCapitalInOut.Width = 121
        '
        'GvActualBankBalance
        '
        Me.GvActualBankBalance.AppearanceCell.BackColor = System.Drawing.Color.LightGreen
        Me.GvActualBankBalance.AppearanceCell.Options.UseBackColor = True
        Me.GvActualBankBalance.Caption = "GvActualBankBalance"
        Me.GvActualBankBalance.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvActualBankBalance.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvActualBankBalance.FieldName = "ActualBankBalance"
        Me.GvActualBankBalance.MinWidth = 100
        Me.GvActualBankBalance.Name = "GvActualBankBalance"
        Me.GvActualBankBalance.OptionsColumn.FixedWidth = True
        Me.GvActualBankBalance.Visible = True
        Me.GvActualBankBalance.VisibleIndex = 6
        Me.GvActualBankBalance.Width = 100
        '
        'GvGLBankBalance
        '
        Me.GvGLBankBalance.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.GvGLBankBalance.AppearanceCell.Options.UseBackColor = True
        Me.GvGLBankBalance.Caption = "GvGLBankBalance"
        Me.GvGLBankBalance.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvGLBankBalance.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvGLBankBalance.FieldName = "GLBankBalance"
        Me.GvGLBankBalance.MinWidth = 100
        Me.GvGLBankBalance.Name = "GvGLBankBalance"
        Me.GvGLBankBalance.OptionsColumn.AllowEdit = False
        Me.GvGLBankBalance.OptionsColumn.FixedWidth = True
        Me.GvGLBankBalance.Visible = True
        Me.GvGLBankBalance.VisibleIndex = 7
        Me.GvGLBankBalance.Width = 100
        '
        'GvInflow
        '
        Me.GvInflow.Caption = "GvInflow"
        Me.GvInflow.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvInflow.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvInflow.FieldName = "Inflow"
        Me.GvInflow.MinWidth = 100
        Me.GvInflow.Name = "GvInflow"
        Me.GvInflow.OptionsColumn.AllowEdit = False
        Me.GvInflow.Visible = True
        Me.GvInflow.VisibleIndex = 9
        Me.GvInflow.Width = 121
        '
        'GvOutflow
        '
        Me.GvOutflow.Caption = "GvOutflow"
        Me.GvOutflow.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvOutflow.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvOutflow.FieldName = "Outflow"
        Me.GvOutflow.MinWidth = 100
        Me.GvOutflow.Name = "GvOutflow"
        Me.GvOutflow.OptionsColumn.AllowEdit = False
        Me.GvOutflow.Visible = True
        Me.GvOutflow.VisibleIndex = 10
        Me.GvOutflow.Width = 121
        '
        'GvPlaceFlag
        '
        Me.GvPlaceFlag.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.GvPlaceFlag.AppearanceCell.Options.UseBackColor = True
        Me.GvPlaceFlag.Caption = "GvPlaceFlag"
        Me.GvPlaceFlag.FieldName = "PlaceFlag"
        Me.GvPlaceFlag.MinWidth = 120
        Me.GvPlaceFlag.Name = "GvPlaceFlag"
        Me.GvPlaceFlag.OptionsColumn.AllowEdit = False
        Me.GvPlaceFlag.OptionsColumn.FixedWidth = True
        Me.GvPlaceFlag.Width = 120
        '
        'GvUnsettle
        '
        Me.GvUnsettle.AppearanceHeader.Options.UseTextOptions = True
        Me.GvUnsettle.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvUnsettle.Caption = "GvUnsettle"
        Me.GvUnsettle.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvUnsettle.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvUnsettle.FieldName = "Unsettle"
        Me.GvUnsettle.Name = "GvUnsettle"
        Me.GvUnsettle.OptionsColumn.AllowEdit = False
        Me.GvUnsettle.Visible = True
        Me.GvUnsettle.VisibleIndex = 12
        '
        'GvT1
        '
        Me.GvT1.AppearanceHeader.Options.UseTextOptions = True
        Me.GvT1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvT1.Caption = "GvT1"
        Me.GvT1.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvT1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvT1.FieldName = "CPT1"
        Me.GvT1.Name = "GvT1"
        Me.GvT1.OptionsColumn.AllowEdit = False
        Me.GvT1.Visible = True
        Me.GvT1.VisibleIndex = 13
        Me.GvT1.Width = 121
        '
        'GvT2
        '
        Me.GvT2.AppearanceHeader.Options.UseTextOptions = True
        Me.GvT2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvT2.Caption = "GvT2"
        Me.GvT2.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvT2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvT2.FieldName = "CPT2"
        Me.GvT2.Name = "GvT2"
        Me.GvT2.OptionsColumn.AllowEdit = False
        Me.GvT2.Visible = True
        Me.GvT2.VisibleIndex = 14
        Me.GvT2.Width = 121
        '
        'GvT3
        '
        Me.GvT3.AppearanceHeader.Options.UseTextOptions = True
        Me.GvT3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvT3.Caption = "GvT3"
        Me.GvT3.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvT3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvT3.FieldName = "CPT3"
        Me.GvT3.Name = "GvT3"
        Me.GvT3.OptionsColumn.AllowEdit = False
        Me.GvT3.Visible = True
        Me.GvT3.VisibleIndex = 15
        Me.GvT3.Width = 121
        '
        'GvTTotal
        '
        Me.GvTTotal.AppearanceHeader.Options.UseTextOptions = True
        Me.GvTTotal.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvTTotal.Caption = "GvTTotal"
        Me.GvTTotal.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvTTotal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvTTotal.FieldName = "CPTT"
        Me.GvTTotal.Name = "GvTTotal"
        Me.GvTTotal.OptionsColumn.AllowEdit = False
        Me.GvTTotal.Visible = True
        Me.GvTTotal.VisibleIndex = 16
        Me.GvTTotal.Width = 121
        '
        'GvGroup
        '
        Me.GvGroup.Caption = "GvGroup"
        Me.GvGroup.FieldName = "GroupID"
        Me.GvGroup.Name = "GvGroup"
        Me.GvGroup.Visible = True
        Me.GvGroup.VisibleIndex = 16
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Caption = "Check"
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'GridView3
        '
        Me.GridView3.Appearance.Row.BackColor = System.Drawing.Color.PeachPuff
        Me.GridView3.Appearance.Row.Options.UseBackColor = True
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn14, Me.GridColumn15, Me.GridColumn16})
        Me.GridView3.GridControl = Me.GCBank
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsSelection.MultiSelect = True
        Me.GridView3.OptionsView.ShowGroupPanel = False
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "Fund"
        Me.GridColumn14.FieldName = "qFundCode"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 0
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "TB Date"
        Me.GridColumn15.FieldName = "TBDate"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 1
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "Total Cash Available"
        Me.GridColumn16.FieldName = "TotalCashAvailable"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 2
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.PanelControl5)
        Me.PanelControl3.Controls.Add(Me.PanelControl1)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(2, 23)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1222, 107)
        Me.PanelControl3.TabIndex = 4
        '
        'PanelControl5
        '
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.ceExcludeUnsettle)
        Me.PanelControl5.Controls.Add(Me.ceTodayPlacement)
        Me.PanelControl5.Controls.Add(Me.ceCBCC)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl5.Location = New System.Drawing.Point(981, 0)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(241, 107)
        Me.PanelControl5.TabIndex = 4
        '
        'ceExcludeUnsettle
        '
        Me.ceExcludeUnsettle.Location = New System.Drawing.Point(33, 53)
        Me.ceExcludeUnsettle.Name = "ceExcludeUnsettle"
        Me.ceExcludeUnsettle.Properties.Caption = "ceExcludeUnsettle"
        Me.ceExcludeUnsettle.Size = New System.Drawing.Size(205, 18)
        Me.ceExcludeUnsettle.TabIndex = 88
        '
        'ceTodayPlacement
        '
        Me.ceTodayPlacement.Location = New System.Drawing.Point(33, 5)
        Me.ceTodayPlacement.Name = "ceTodayPlacement"
        Me.ceTodayPlacement.Properties.Caption = "ceTodayPlacement"
        Me.ceTodayPlacement.Size = New System.Drawing.Size(205, 18)
        Me.ceTodayPlacement.TabIndex = 86
        '
        'ceCBCC
        '
        Me.ceCBCC.Location = New System.Drawing.Point(33, 29)
        Me.ceCBCC.Name = "ceCBCC"
        Me.ceCBCC.Properties.Caption = "ceCBCC"
        Me.ceCBCC.Size = New System.Drawing.Size(205, 18)
        Me.ceCBCC.TabIndex = 87
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.cmbGroup)
        Me.PanelControl1.Controls.Add(Me.lblGroup)
        Me.PanelControl1.Controls.Add(Me.ceCashProjection)
        Me.PanelControl1.Controls.Add(Me.CmbCurrency)
        Me.PanelControl1.Controls.Add(Me.LblCurrency)
        Me.PanelControl1.Controls.Add(Me.LblCashDisplay)
        Me.PanelControl1.Controls.Add(Me.PanelControl2)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(992, 107)
        Me.PanelControl1.TabIndex = 3
        '
        'cmbGroup
        '
        Me.cmbGroup.Location = New System.Drawing.Point(127, 15)
        Me.cmbGroup.Name = "cmbGroup"
        Me.cmbGroup.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbGroup.Properties.Appearance.Options.UseBackColor = True
        EditorButtonImageOptions1.EnableTransparency = False
        Me.cmbGroup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "...", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.cmbGroup.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name1", "...")})
        Me.cmbGroup.Properties.DropDownRows = 8
        Me.cmbGroup.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbGroup.Properties.HotTrackItems = False
        Me.cmbGroup.Properties.NullText = ""
        Me.cmbGroup.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbGroup.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbGroup.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbGroup.Size = New System.Drawing.Size(175, 20)
        Me.cmbGroup.TabIndex = 84
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpLoad.SetValidationRule(Me.cmbGroup, ConditionValidationRule1)
        '
        'lblGroup
        '
        Me.lblGroup.Location = New System.Drawing.Point(12, 18)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Size = New System.Drawing.Size(66, 13)
        Me.lblGroup.TabIndex = 85
        Me.lblGroup.Text = "LabelControl1"
        '
        'ceCashProjection
        '
        Me.ceCashProjection.Location = New System.Drawing.Point(127, 67)
        Me.ceCashProjection.Name = "ceCashProjection"
        Me.ceCashProjection.Properties.Caption = "ceCashProjection"
        Me.ceCashProjection.Size = New System.Drawing.Size(175, 18)
        Me.ceCashProjection.TabIndex = 83
        '
        'CmbCurrency
        '
        Me.CmbCurrency.Location = New System.Drawing.Point(127, 41)
        Me.CmbCurrency.Name = "CmbCurrency"
        Me.CmbCurrency.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCurrency.Properties.Appearance.Options.UseBackColor = True
        EditorButtonImageOptions2.EnableTransparency = False
        Me.CmbCurrency.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "...", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.CmbCurrency.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name1", "...")})
        Me.CmbCurrency.Properties.DropDownRows = 8
        Me.CmbCurrency.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbCurrency.Properties.HotTrackItems = False
        Me.CmbCurrency.Properties.NullText = ""
        Me.CmbCurrency.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbCurrency.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbCurrency.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCurrency.Size = New System.Drawing.Size(175, 20)
        Me.CmbCurrency.TabIndex = 0
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpLoad.SetValidationRule(Me.CmbCurrency, ConditionValidationRule2)
        '
        'LblCurrency
        '
        Me.LblCurrency.Location = New System.Drawing.Point(12, 44)
        Me.LblCurrency.Name = "LblCurrency"
        Me.LblCurrency.Size = New System.Drawing.Size(57, 13)
        Me.LblCurrency.TabIndex = 5
        Me.LblCurrency.Text = "LblCurrency"
        '
        'LblCashDisplay
        '
        Me.LblCashDisplay.Location = New System.Drawing.Point(12, 88)
        Me.LblCashDisplay.Name = "LblCashDisplay"
        Me.LblCashDisplay.Size = New System.Drawing.Size(71, 13)
        Me.LblCashDisplay.TabIndex = 4
        Me.LblCashDisplay.Text = "LblCashDisplay"
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.btnAddNew)
        Me.PanelControl2.Controls.Add(Me.btnDelete)
        Me.PanelControl2.Controls.Add(Me.lblNewEdit)
        Me.PanelControl2.Controls.Add(Me.btnPrint)
        Me.PanelControl2.Controls.Add(Me.btnSave)
        Me.PanelControl2.Controls.Add(Me.btnLoadAll)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl2.Location = New System.Drawing.Point(381, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(611, 107)
        Me.PanelControl2.TabIndex = 3
        '
        'btnAddNew
        '
        Me.btnAddNew.Enabled = False
        Me.btnAddNew.ImageOptions.Image = My.Resources.Resources.Add
        Me.btnAddNew.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnAddNew.Location = New System.Drawing.Point(392, 36)
        Me.btnAddNew.Name = "btnAddNew"
        Me.btnAddNew.Size = New System.Drawing.Size(90, 56)
        Me.btnAddNew.TabIndex = 6
        Me.btnAddNew.Text = "btnAddNew"
        '
        'btnDelete
        '
        Me.btnDelete.ImageOptions.Image = My.Resources.Resources.Delete
        Me.btnDelete.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnDelete.Location = New System.Drawing.Point(296, 36)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(90, 56)
        Me.btnDelete.TabIndex = 5
        Me.btnDelete.Text = "btnDelete"
        '
        'lblNewEdit
        '
        Me.lblNewEdit.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNewEdit.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblNewEdit.Appearance.Options.UseFont = True
        Me.lblNewEdit.Appearance.Options.UseForeColor = True
        Me.lblNewEdit.Location = New System.Drawing.Point(8, 3)
        Me.lblNewEdit.Name = "lblNewEdit"
        Me.lblNewEdit.Size = New System.Drawing.Size(82, 18)
        Me.lblNewEdit.TabIndex = 4
        Me.lblNewEdit.Text = "lblNewEdit"
        Me.lblNewEdit.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Exclamation
        '
        'btnPrint
        '
        Me.btnPrint.ImageOptions.Image = My.Resources.Resources.Print
        Me.btnPrint.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnPrint.Location = New System.Drawing.Point(200, 36)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(90, 56)
        Me.btnPrint.TabIndex = 4
        Me.btnPrint.Text = "btnPrint"
        '
        'btnSave
        '
        Me.btnSave.ImageOptions.Image = My.Resources.Resources.Save
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnSave.Location = New System.Drawing.Point(104, 36)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(90, 56)
        Me.btnSave.TabIndex = 3
        Me.btnSave.Text = "btnSave"
        '
        'btnLoadAll
        '
        Me.btnLoadAll.ImageOptions.Image = My.Resources.Resources.Search
        Me.btnLoadAll.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnLoadAll.Location = New System.Drawing.Point(8, 37)
        Me.btnLoadAll.Name = "btnLoadAll"
        Me.btnLoadAll.Size = New System.Drawing.Size(90, 56)
        Me.btnLoadAll.TabIndex = 2
        Me.btnLoadAll.Text = "btnLoadAll"
        '
        'dvpLoad
        '
        Me.dvpLoad.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'UCRCFundBankDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.gcCashFlowInfo)
        Me.Name = "UCRCFundBankDetails"
        Me.Size = New System.Drawing.Size(1226, 605)
        CType(Me.gcCashFlowInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcCashFlowInfo.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.GCBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GvBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.ceExcludeUnsettle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceTodayPlacement.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceCBCC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.cmbGroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceCashProjection.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.dvpLoad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
