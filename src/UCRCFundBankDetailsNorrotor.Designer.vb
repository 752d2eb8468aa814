<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCRCFundBankDetailsNorrotor
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim StyleFormatCondition3 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UCRCFundBankDetailsNorrotor))
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GCBank = New DevExpress.XtraGrid.GridControl()
        Me.GvBank = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvSelect = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvTrustee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvFundName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvFund = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvAdditionalCash = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvCapitalInOut = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvActualBankBalance = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvGLBankBalance = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvEffectiveBankBalance = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvInflow = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvOutflow = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvCashAvailable = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvPlaceFlag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvT1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvT2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvT3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvTTotal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.PrintingSystem1 = New DevExpress.XtraPrinting.PrintingSystem(Me.components)
        Me.PrintableComponentLink1 = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.ceCashProjection = New DevExpress.XtraEditors.CheckEdit()
        Me.CmbCurrency = New FendarenControls.FendarenLookUpEdit()
        Me.LblCurrency = New DevExpress.XtraEditors.LabelControl()
        Me.LblCashDisplay = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnImport = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAddNew = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.lblNewEdit = New DevExpress.XtraEditors.LabelControl()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnLoadAll = New DevExpress.XtraEditors.SimpleButton()
        Me.dvpLoad = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.gcCashFlowInfo = New DevExpress.XtraEditors.GroupControl()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GCBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GvBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.ceCashProjection.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.dvpLoad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.gcCashFlowInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcCashFlowInfo.SuspendLayout()
        Me.SuspendLayout()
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
        'GCBank
        '
        Me.GCBank.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GCBank.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(2)
        Me.GCBank.Location = New System.Drawing.Point(0, 0)
        Me.GCBank.MainView = Me.GvBank
        Me.GCBank.Margin = New System.Windows.Forms.Padding(2)
        Me.GCBank.Name = "GCBank"
        Me.GCBank.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1})
        Me.GCBank.Size = New System.Drawing.Size(1036, 460)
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
        Me.GvBank.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvSelect, Me.GvTrustee, Me.GvFundName, Me.GvFund, Me.GvCurrency, Me.GvAdditionalCash, Me.GvCapitalInOut, Me.GvActualBankBalance, Me.GvGLBankBalance, Me.GvEffectiveBankBalance, Me.GvInflow, Me.GvOutflow, Me.GvCashAvailable, Me.GvPlaceFlag, Me.GvT1, Me.GvT2, Me.GvT3, Me.GvTTotal})
        StyleFormatCondition3.Column = Me.GvAdditionalCash
        StyleFormatCondition3.Condition = DevExpress.XtraGrid.FormatConditionEnum.GreaterOrEqual
        StyleFormatCondition3.Expression = " [GcAdditionalCash]>= 0"
        Me.GvBank.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition3})
        Me.GvBank.GridControl = Me.GCBank
        Me.GvBank.GroupCount = 1
        Me.GvBank.GroupFormat = "{0}:{1}:{2}"
        Me.GvBank.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "EffectiveBankBalance", Me.GvEffectiveBankBalance, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Inflow", Me.GvInflow, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Outflow", Me.GvOutflow, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CashAvailable", Me.GvCashAvailable, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CPTT", Me.GvTTotal, "{0:n2}")})
        Me.GvBank.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GvBank.Name = "GvBank"
        Me.GvBank.OptionsBehavior.AutoExpandAllGroups = True
        Me.GvBank.OptionsDetail.SmartDetailExpandButtonMode = DevExpress.XtraGrid.Views.Grid.DetailExpandButtonMode.CheckAllDetails
        Me.GvBank.OptionsPrint.PrintDetails = True
        Me.GvBank.OptionsPrint.PrintPreview = True
        Me.GvBank.OptionsPrint.PrintVertLines = False
        Me.GvBank.OptionsSelection.MultiSelect = True
        Me.GvBank.OptionsView.BestFitMaxRowCount = 1
        Me.GvBank.OptionsView.ColumnAutoWidth = False
        Me.GvBank.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded
        Me.GvBank.OptionsView.ShowGroupPanel = False
        Me.GvBank.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GvTrustee, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.GvBank.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        '
        'GvSelect
        '
        Me.GvSelect.Caption = "GvSelect"
        Me.GvSelect.FieldName = "Select"
        Me.GvSelect.Name = "GvSelect"
        Me.GvSelect.UnboundType = DevExpress.Data.UnboundColumnType.Boolean
        Me.GvSelect.Visible = True
        Me.GvSelect.VisibleIndex = 0
        '
        'GvTrustee
        '
        Me.GvTrustee.Caption = "GvTrustee"
        Me.GvTrustee.FieldName = "qCPCode"
        Me.GvTrustee.Name = "GvTrustee"
        Me.GvTrustee.Visible = True
        Me.GvTrustee.VisibleIndex = 1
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
        'GvAdditionalCash
        '
        Me.GvAdditionalCash.AppearanceCell.BackColor = System.Drawing.Color.LightGreen
        Me.GvAdditionalCash.AppearanceCell.Options.UseBackColor = True
        Me.GvAdditionalCash.Caption = "GvAdditionalCash"
        Me.GvAdditionalCash.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvAdditionalCash.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvAdditionalCash.FieldName = "AdditionalCash"
        Me.GvAdditionalCash.MinWidth = 100
        Me.GvAdditionalCash.Name = "GvAdditionalCash"
        Me.GvAdditionalCash.Visible = True
        Me.GvAdditionalCash.VisibleIndex = 4
        Me.GvAdditionalCash.Width = 121
        '
        'GvCapitalInOut
        '
        Me.GvCapitalInOut.AppearanceCell.BackColor = System.Drawing.Color.LightGreen
        Me.GvCapitalInOut.AppearanceCell.Options.UseBackColor = True
        Me.GvCapitalInOut.Caption = "GvCapitalInOut"
        Me.GvCapitalInOut.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvCapitalInOut.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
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
        Me.GvActualBankBalance.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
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
        Me.GvGLBankBalance.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvGLBankBalance.FieldName = "GLBankBalance"
        Me.GvGLBankBalance.MinWidth = 100
        Me.GvGLBankBalance.Name = "GvGLBankBalance"
        Me.GvGLBankBalance.OptionsColumn.AllowEdit = False
        Me.GvGLBankBalance.OptionsColumn.FixedWidth = True
        Me.GvGLBankBalance.Width = 100
        '
        'GvEffectiveBankBalance
        '
        Me.GvEffectiveBankBalance.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.GvEffectiveBankBalance.AppearanceCell.Options.UseBackColor = True
        Me.GvEffectiveBankBalance.Caption = "GvEffectiveBankBalance"
        Me.GvEffectiveBankBalance.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvEffectiveBankBalance.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvEffectiveBankBalance.FieldName = "EffectiveBankBalance"
        Me.GvEffectiveBankBalance.MinWidth = 100
        Me.GvEffectiveBankBalance.Name = "GvEffectiveBankBalance"
        Me.GvEffectiveBankBalance.OptionsColumn.AllowEdit = False
        Me.GvEffectiveBankBalance.OptionsColumn.FixedWidth = True
        Me.GvEffectiveBankBalance.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "EffectiveBankBalance", "{0}:{1}{2}")})
        Me.GvEffectiveBankBalance.Visible = True
        Me.GvEffectiveBankBalance.VisibleIndex = 7
        Me.GvEffectiveBankBalance.Width = 100
        '
        'GvInflow
        '
        Me.GvInflow.Caption = "GvInflow"
        Me.GvInflow.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvInflow.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvInflow.FieldName = "Inflow"
        Me.GvInflow.MinWidth = 100
        Me.GvInflow.Name = "GvInflow"
        Me.GvInflow.OptionsColumn.AllowEdit = False
        Me.GvInflow.Visible = True
        Me.GvInflow.VisibleIndex = 8
        Me.GvInflow.Width = 121
        '
        'GvOutflow
        '
        Me.GvOutflow.Caption = "GvOutflow"
        Me.GvOutflow.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvOutflow.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvOutflow.FieldName = "Outflow"
        Me.GvOutflow.MinWidth = 100
        Me.GvOutflow.Name = "GvOutflow"
        Me.GvOutflow.OptionsColumn.AllowEdit = False
        Me.GvOutflow.Visible = True
        Me.GvOutflow.VisibleIndex = 9
        Me.GvOutflow.Width = 121
        '
        'GvCashAvailable
        '
        Me.GvCashAvailable.AppearanceCell.BackColor = System.Drawing.Color.LightYellow
        Me.GvCashAvailable.AppearanceCell.Options.UseBackColor = True
        Me.GvCashAvailable.Caption = "GvCashAvailable"
        Me.GvCashAvailable.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvCashAvailable.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvCashAvailable.FieldName = "CashAvailable"
        Me.GvCashAvailable.MinWidth = 120
        Me.GvCashAvailable.Name = "GvCashAvailable"
        Me.GvCashAvailable.OptionsColumn.AllowEdit = False
        Me.GvCashAvailable.OptionsColumn.FixedWidth = True
        Me.GvCashAvailable.Visible = True
        Me.GvCashAvailable.VisibleIndex = 10
        Me.GvCashAvailable.Width = 120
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
        'GvT1
        '
        Me.GvT1.AppearanceHeader.Options.UseTextOptions = True
        Me.GvT1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvT1.Caption = "GvT1"
        Me.GvT1.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvT1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvT1.FieldName = "CPT1"
        Me.GvT1.Name = "GvT1"
        Me.GvT1.OptionsColumn.AllowEdit = False
        Me.GvT1.Visible = True
        Me.GvT1.VisibleIndex = 11
        Me.GvT1.Width = 121
        '
        'GvT2
        '
        Me.GvT2.AppearanceHeader.Options.UseTextOptions = True
        Me.GvT2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvT2.Caption = "GvT2"
        Me.GvT2.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvT2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvT2.FieldName = "CPT2"
        Me.GvT2.Name = "GvT2"
        Me.GvT2.OptionsColumn.AllowEdit = False
        Me.GvT2.Visible = True
        Me.GvT2.VisibleIndex = 12
        Me.GvT2.Width = 121
        '
        'GvT3
        '
        Me.GvT3.AppearanceHeader.Options.UseTextOptions = True
        Me.GvT3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvT3.Caption = "GvT3"
        Me.GvT3.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvT3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvT3.FieldName = "CPT3"
        Me.GvT3.Name = "GvT3"
        Me.GvT3.OptionsColumn.AllowEdit = False
        Me.GvT3.Visible = True
        Me.GvT3.VisibleIndex = 13
        Me.GvT3.Width = 121
        '
        'GvTTotal
        '
        Me.GvTTotal.AppearanceHeader.Options.UseTextOptions = True
        Me.GvTTotal.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvTTotal.Caption = "GvTTotal"
        Me.GvTTotal.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvTTotal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvTTotal.FieldName = "CPTT"
        Me.GvTTotal.Name = "GvTTotal"
        Me.GvTTotal.OptionsColumn.AllowEdit = False
        Me.GvTTotal.Visible = True
        Me.GvTTotal.VisibleIndex = 14
        Me.GvTTotal.Width = 121
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Caption = "Check"
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'PrintingSystem1
        '
        Me.PrintingSystem1.Links.AddRange(New Object() {Me.PrintableComponentLink1})
        '
        'PrintableComponentLink1
        '
        Me.PrintableComponentLink1.Component = Me.GCBank
        Me.PrintableComponentLink1.EnablePageDialog = False
        Me.PrintableComponentLink1.Landscape = True
        Me.PrintableComponentLink1.Margins = New System.Drawing.Printing.Margins(40, 40, 100, 100)
        Me.PrintableComponentLink1.PageHeaderFooter = CType(resources.GetObject("PrintableComponentLink1.PageHeaderFooter"), Object)
        Me.PrintableComponentLink1.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.PrintableComponentLink1.PrintingSystem = Me.PrintingSystem1
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.PanelControl1)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(2, 23)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1036, 98)
        Me.PanelControl3.TabIndex = 4
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.ceCashProjection)
        Me.PanelControl1.Controls.Add(Me.CmbCurrency)
        Me.PanelControl1.Controls.Add(Me.LblCurrency)
        Me.PanelControl1.Controls.Add(Me.LblCashDisplay)
        Me.PanelControl1.Controls.Add(Me.PanelControl2)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(992, 98)
        Me.PanelControl1.TabIndex = 3
        '
        'ceCashProjection
        '
        Me.ceCashProjection.Location = New System.Drawing.Point(136, 43)
        Me.ceCashProjection.Name = "ceCashProjection"
        Me.ceCashProjection.Properties.Caption = "ceCashProjection"
        Me.ceCashProjection.Size = New System.Drawing.Size(175, 18)
        Me.ceCashProjection.TabIndex = 83
        Me.ceCashProjection.Visible = False
        '
        'CmbCurrency
        '
        Me.CmbCurrency.Location = New System.Drawing.Point(136, 17)
        Me.CmbCurrency.Name = "CmbCurrency"
        Me.CmbCurrency.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCurrency.Properties.Appearance.Options.UseBackColor = True
        EditorButtonImageOptions3.EnableTransparency = False
        Me.CmbCurrency.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "...", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.CmbCurrency.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name1", "...")})
        Me.CmbCurrency.Properties.DropDownRows = 8
        Me.CmbCurrency.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbCurrency.Properties.HotTrackItems = False
        Me.CmbCurrency.Properties.NullText = ""
        Me.CmbCurrency.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbCurrency.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.CmbCurrency.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCurrency.Size = New System.Drawing.Size(175, 20)
        Me.CmbCurrency.TabIndex = 0
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.Contains
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpLoad.SetValidationRule(Me.CmbCurrency, ConditionValidationRule1)
        '
        'LblCurrency
        '
        Me.LblCurrency.Location = New System.Drawing.Point(21, 20)
        Me.LblCurrency.Name = "LblCurrency"
        Me.LblCurrency.Size = New System.Drawing.Size(57, 13)
        Me.LblCurrency.TabIndex = 5
        Me.LblCurrency.Text = "LblCurrency"
        '
        'LblCashDisplay
        '
        Me.LblCashDisplay.Location = New System.Drawing.Point(12, 79)
        Me.LblCashDisplay.Name = "LblCashDisplay"
        Me.LblCashDisplay.Size = New System.Drawing.Size(71, 13)
        Me.LblCashDisplay.TabIndex = 4
        Me.LblCashDisplay.Text = "LblCashDisplay"
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.btnImport)
        Me.PanelControl2.Controls.Add(Me.btnAddNew)
        Me.PanelControl2.Controls.Add(Me.btnDelete)
        Me.PanelControl2.Controls.Add(Me.lblNewEdit)
        Me.PanelControl2.Controls.Add(Me.btnPrint)
        Me.PanelControl2.Controls.Add(Me.btnSave)
        Me.PanelControl2.Controls.Add(Me.btnLoadAll)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl2.Location = New System.Drawing.Point(383, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(609, 98)
        Me.PanelControl2.TabIndex = 3
        '
        'btnImport
        '
        Me.btnImport.ImageOptions.Image = CType(resources.GetObject("btnImport.ImageOptions.Image"), System.Drawing.Image)
        Me.btnImport.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnImport.Location = New System.Drawing.Point(21, 37)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(90, 56)
        Me.btnImport.TabIndex = 7
        Me.btnImport.Text = "Import CF"
        '
        'btnAddNew
        '
        Me.btnAddNew.Enabled = False
        Me.btnAddNew.ImageOptions.Image = CType(resources.GetObject("btnAddNew.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAddNew.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnAddNew.Location = New System.Drawing.Point(501, 36)
        Me.btnAddNew.Name = "btnAddNew"
        Me.btnAddNew.Size = New System.Drawing.Size(90, 56)
        Me.btnAddNew.TabIndex = 6
        Me.btnAddNew.Text = "btnAddNew"
        '
        'btnDelete
        '
        Me.btnDelete.ImageOptions.Image = CType(resources.GetObject("btnDelete.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDelete.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnDelete.Location = New System.Drawing.Point(405, 36)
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
        Me.lblNewEdit.ToolTipIconType = DevExpress.Utils.ToolTipIconType.[Error]
        '
        'btnPrint
        '
        Me.btnPrint.ImageOptions.Image = CType(resources.GetObject("btnPrint.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPrint.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnPrint.Location = New System.Drawing.Point(309, 36)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(90, 56)
        Me.btnPrint.TabIndex = 4
        Me.btnPrint.Text = "btnPrint"
        '
        'btnSave
        '
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnSave.Location = New System.Drawing.Point(213, 36)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(90, 56)
        Me.btnSave.TabIndex = 3
        Me.btnSave.Text = "btnSave"
        '
        'btnLoadAll
        '
        Me.btnLoadAll.ImageOptions.Image = CType(resources.GetObject("btnLoadAll.ImageOptions.Image"), System.Drawing.Image)
        Me.btnLoadAll.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnLoadAll.Location = New System.Drawing.Point(117, 37)
        Me.btnLoadAll.Name = "btnLoadAll"
        Me.btnLoadAll.Size = New System.Drawing.Size(90, 56)
        Me.btnLoadAll.TabIndex = 2
        Me.btnLoadAll.Text = "btnLoadAll"
        '
        'dvpLoad
        '
        Me.dvpLoad.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'PanelControl4
        '
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.GCBank)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl4.Location = New System.Drawing.Point(2, 121)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(1036, 460)
        Me.PanelControl4.TabIndex = 5
        '
        'gcCashFlowInfo
        '
        Me.gcCashFlowInfo.Controls.Add(Me.PanelControl4)
        Me.gcCashFlowInfo.Controls.Add(Me.PanelControl3)
        Me.gcCashFlowInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcCashFlowInfo.Location = New System.Drawing.Point(0, 0)
        Me.gcCashFlowInfo.Name = "gcCashFlowInfo"
        Me.gcCashFlowInfo.Size = New System.Drawing.Size(1040, 583)
        Me.gcCashFlowInfo.TabIndex = 2
        Me.gcCashFlowInfo.Text = "gcCashFlowInfo"
        '
        'UCRCFundBankDetailsNorrotor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.gcCashFlowInfo)
        Me.Name = "UCRCFundBankDetailsNorrotor"
        Me.Size = New System.Drawing.Size(1040, 583)
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GCBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GvBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.ceCashProjection.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.dvpLoad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.gcCashFlowInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcCashFlowInfo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GCBank As DevExpress.XtraGrid.GridControl
    Friend WithEvents GvBank As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GvSelect As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvTrustee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvFundName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvFund As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvCurrency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvAdditionalCash As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvCapitalInOut As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvActualBankBalance As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvGLBankBalance As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvEffectiveBankBalance As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvInflow As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvOutflow As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvCashAvailable As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvPlaceFlag As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvT1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvT2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvT3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvTTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Private WithEvents PrintingSystem1 As DevExpress.XtraPrinting.PrintingSystem
    Friend WithEvents PrintableComponentLink1 As DevExpress.XtraPrinting.PrintableComponentLink
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ceCashProjection As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CmbCurrency As FendarenControls.FendarenLookUpEdit
    Friend WithEvents dvpLoad As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents LblCurrency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblCashDisplay As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnImport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAddNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblNewEdit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnLoadAll As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gcCashFlowInfo As DevExpress.XtraEditors.GroupControl
End Class
