<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCRPRepoUpliftmentScr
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
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UCRPRepoUpliftmentScr))
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.gcSelect = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.GcTrantoUplift2 = New DevExpress.XtraEditors.GroupControl()
        Me.gcMMUpliftTrn = New DevExpress.XtraGrid.GridControl()
        Me.gvMMUpliftTrn = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcqMasterID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcqFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcqStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcAccruedInterest = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcPurchaseYTM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcPurchaseDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcMaturityDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcUnitFaceValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcCostFC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcCostSC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcqCPCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcqBankAccNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcParcelID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcMMUpliftment = New DevExpress.XtraEditors.GroupControl()
        Me.GcTrantoUplift = New DevExpress.XtraEditors.GroupControl()
        Me.chkBackDated = New DevExpress.XtraEditors.CheckEdit()
        Me.deAccountingDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblAccountingDate = New DevExpress.XtraEditors.LabelControl()
        Me.LblMoneyMarketType = New DevExpress.XtraEditors.LabelControl()
        Me.rgMMType = New DevExpress.XtraEditors.RadioGroup()
        Me.calcIntRate = New DevExpress.XtraEditors.CalcEdit()
        Me.CalcIntReceive = New DevExpress.XtraEditors.CalcEdit()
        Me.mmRemarks = New DevExpress.XtraEditors.MemoEdit()
        Me.LblInterestReceive = New DevExpress.XtraEditors.LabelControl()
        Me.LblRemarks = New DevExpress.XtraEditors.LabelControl()
        Me.LblInterestRate = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.txtBankAccNo = New DevExpress.XtraEditors.TextEdit()
        Me.cmbFI = New FendarenControls.FendarenLookUpEdit()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.LblBankAccountNo = New DevExpress.XtraEditors.LabelControl()
        Me.LblFI = New DevExpress.XtraEditors.LabelControl()
        Me.LblFundTransferTo = New DevExpress.XtraEditors.LabelControl()
        Me.chkTransfer = New System.Windows.Forms.CheckBox()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.btnSaveUplift = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancelUplift = New DevExpress.XtraEditors.SimpleButton()
        Me.DateTimeChartRangeControlClient1 = New DevExpress.XtraEditors.DateTimeChartRangeControlClient()
        Me.btnReverseUpliftment = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.GcTrantoUplift2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GcTrantoUplift2.SuspendLayout()
        CType(Me.gcMMUpliftTrn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvMMUpliftTrn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcMMUpliftment, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GcMMUpliftment.SuspendLayout()
        CType(Me.GcTrantoUplift, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GcTrantoUplift.SuspendLayout()
        CType(Me.chkBackDated.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deAccountingDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deAccountingDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgMMType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcIntRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcIntReceive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mmRemarks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.txtBankAccNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.DateTimeChartRangeControlClient1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gcSelect
        '
        Me.gcSelect.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcSelect.AppearanceHeader.Options.UseFont = True
        Me.gcSelect.Caption = "gcSelect"
        Me.gcSelect.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.gcSelect.FieldName = "chkUplift"
        Me.gcSelect.Name = "gcSelect"
        Me.gcSelect.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Selection", "")})
        Me.gcSelect.Visible = True
        Me.gcSelect.VisibleIndex = 0
        Me.gcSelect.Width = 41
        '
        'RepositoryItemCheckEdit2
        '
        Me.RepositoryItemCheckEdit2.AutoHeight = False
        Me.RepositoryItemCheckEdit2.Caption = "Select"
        Me.RepositoryItemCheckEdit2.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.RepositoryItemCheckEdit2.Name = "RepositoryItemCheckEdit2"
        '
        'GridView1
        '
        Me.GridView1.Name = "GridView1"
        '
        'GridView2
        '
        Me.GridView2.Name = "GridView2"
        '
        'GridView4
        '
        Me.GridView4.Name = "GridView4"
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Controls.Add(Me.GcTrantoUplift2)
        Me.XtraScrollableControl1.Controls.Add(Me.GcMMUpliftment)
        Me.XtraScrollableControl1.Controls.Add(Me.PanelControl1)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(1230, 709)
        Me.XtraScrollableControl1.TabIndex = 51
        '
        'GcTrantoUplift2
        '
        Me.GcTrantoUplift2.Controls.Add(Me.gcMMUpliftTrn)
        Me.GcTrantoUplift2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GcTrantoUplift2.Location = New System.Drawing.Point(0, 229)
        Me.GcTrantoUplift2.Name = "GcTrantoUplift2"
        Me.GcTrantoUplift2.Size = New System.Drawing.Size(1230, 420)
        Me.GcTrantoUplift2.TabIndex = 55
        Me.GcTrantoUplift2.Text = "GcTrantoUplift2"
        '
        'gcMMUpliftTrn
        '
        Me.gcMMUpliftTrn.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.gcMMUpliftTrn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.gcMMUpliftTrn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcMMUpliftTrn.Location = New System.Drawing.Point(2, 20)
        Me.gcMMUpliftTrn.MainView = Me.gvMMUpliftTrn
        Me.gcMMUpliftTrn.Name = "gcMMUpliftTrn"
        Me.gcMMUpliftTrn.Size = New System.Drawing.Size(1226, 398)
        Me.gcMMUpliftTrn.TabIndex = 50
        Me.gcMMUpliftTrn.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvMMUpliftTrn})
        '
        'gvMMUpliftTrn
        '
        Me.gvMMUpliftTrn.Appearance.SelectedRow.BackColor = System.Drawing.Color.Yellow
        Me.gvMMUpliftTrn.Appearance.SelectedRow.Options.UseBackColor = True
        Me.gvMMUpliftTrn.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcSelect, Me.gcqMasterID, Me.gcqFundCode, Me.gcqStockCode, Me.gcAccruedInterest, Me.gcPurchaseYTM, Me.gcPurchaseDate, Me.gcMaturityDate, Me.gcUnitFaceValue, Me.gcCostFC, Me.gcCostSC, Me.gcqCPCode, Me.gcqBankAccNo, Me.gcParcelID})
        GridFormatRule1.ApplyToRow = True
        GridFormatRule1.Column = Me.gcSelect
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.LightGreen
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = True
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule2.ApplyToRow = True
        GridFormatRule2.Column = Me.gcSelect
        GridFormatRule2.Name = "Format1"
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue2.Value1 = False
        GridFormatRule2.Rule = FormatConditionRuleValue2
        Me.gvMMUpliftTrn.FormatRules.Add(GridFormatRule1)
        Me.gvMMUpliftTrn.FormatRules.Add(GridFormatRule2)
        Me.gvMMUpliftTrn.GridControl = Me.gcMMUpliftTrn
        Me.gvMMUpliftTrn.IndicatorWidth = 30
        Me.gvMMUpliftTrn.Name = "gvMMUpliftTrn"
        Me.gvMMUpliftTrn.OptionsCustomization.AllowGroup = False
        Me.gvMMUpliftTrn.OptionsPrint.ExpandAllDetails = True
        Me.gvMMUpliftTrn.OptionsPrint.PrintGroupFooter = False
        Me.gvMMUpliftTrn.OptionsSelection.InvertSelection = True
        Me.gvMMUpliftTrn.OptionsView.ColumnAutoWidth = False
        Me.gvMMUpliftTrn.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button
        Me.gvMMUpliftTrn.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        Me.gvMMUpliftTrn.OptionsView.ShowGroupPanel = False
        '
        'gcqMasterID
        '
        Me.gcqMasterID.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcqMasterID.AppearanceHeader.Options.UseFont = True
        Me.gcqMasterID.Caption = "gcqMasterID"
        Me.gcqMasterID.FieldName = "qMasterID"
        Me.gcqMasterID.Name = "gcqMasterID"
        Me.gcqMasterID.OptionsColumn.AllowEdit = False
        Me.gcqMasterID.Visible = True
        Me.gcqMasterID.VisibleIndex = 1
        Me.gcqMasterID.Width = 80
        '
        'gcqFundCode
        '
        Me.gcqFundCode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcqFundCode.AppearanceHeader.Options.UseFont = True
        Me.gcqFundCode.Caption = "gcqFundCode"
        Me.gcqFundCode.FieldName = "qFundCode"
        Me.gcqFundCode.Name = "gcqFundCode"
        Me.gcqFundCode.OptionsColumn.AllowEdit = False
        Me.gcqFundCode.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "SCNetProceed2", "Total = {0:C2}", "1")})
        Me.gcqFundCode.Visible = True
        Me.gcqFundCode.VisibleIndex = 2
        Me.gcqFundCode.Width = 80
        '
        'gcqStockCode
        '
        Me.gcqStockCode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcqStockCode.AppearanceHeader.Options.UseFont = True
        Me.gcqStockCode.Caption = "gcqStockCode"
        Me.gcqStockCode.FieldName = "qStockCode"
        Me.gcqStockCode.Name = "gcqStockCode"
        Me.gcqStockCode.OptionsColumn.AllowEdit = False
        Me.gcqStockCode.ToolTip = "Key in the value to adjustment the settlement amount"
        Me.gcqStockCode.Visible = True
        Me.gcqStockCode.VisibleIndex = 3
        Me.gcqStockCode.Width = 91
        '
        'gcAccruedInterest
        '
        Me.gcAccruedInterest.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcAccruedInterest.AppearanceHeader.Options.UseFont = True
        Me.gcAccruedInterest.Caption = "gcAccruedInterest"
        Me.gcAccruedInterest.DisplayFormat.FormatString = "{0:n}"
        Me.gcAccruedInterest.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcAccruedInterest.FieldName = "AccruedInterest"
        Me.gcAccruedInterest.Name = "gcAccruedInterest"
        Me.gcAccruedInterest.OptionsColumn.AllowEdit = False
        Me.gcAccruedInterest.Visible = True
        Me.gcAccruedInterest.VisibleIndex = 4
        Me.gcAccruedInterest.Width = 90
        '
        'gcPurchaseYTM
        '
        Me.gcPurchaseYTM.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcPurchaseYTM.AppearanceHeader.Options.UseFont = True
        Me.gcPurchaseYTM.Caption = "gcPurchaseYTM"
        Me.gcPurchaseYTM.DisplayFormat.FormatString = "P10"
        Me.gcPurchaseYTM.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcPurchaseYTM.FieldName = "PurchaseYTM"
        Me.gcPurchaseYTM.Name = "gcPurchaseYTM"
        Me.gcPurchaseYTM.OptionsColumn.AllowEdit = False
        Me.gcPurchaseYTM.Visible = True
        Me.gcPurchaseYTM.VisibleIndex = 5
        Me.gcPurchaseYTM.Width = 91
        '
        'gcPurchaseDate
        '
        Me.gcPurchaseDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcPurchaseDate.AppearanceHeader.Options.UseFont = True
        Me.gcPurchaseDate.Caption = "gcPurchaseDate"
        Me.gcPurchaseDate.DisplayFormat.FormatString = "d"
        Me.gcPurchaseDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gcPurchaseDate.FieldName = "PurchaseDate"
        Me.gcPurchaseDate.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.gcPurchaseDate.Name = "gcPurchaseDate"
        Me.gcPurchaseDate.OptionsColumn.AllowEdit = False
        Me.gcPurchaseDate.Visible = True
        Me.gcPurchaseDate.VisibleIndex = 6
        Me.gcPurchaseDate.Width = 82
        '
        'gcMaturityDate
        '
        Me.gcMaturityDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcMaturityDate.AppearanceHeader.Options.UseFont = True
        Me.gcMaturityDate.Caption = "gcMaturityDate"
        Me.gcMaturityDate.DisplayFormat.FormatString = "d"
        Me.gcMaturityDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gcMaturityDate.FieldName = "MaturityDate"
        Me.gcMaturityDate.Name = "gcMaturityDate"
        Me.gcMaturityDate.OptionsColumn.AllowEdit = False
        Me.gcMaturityDate.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        Me.gcMaturityDate.Visible = True
        Me.gcMaturityDate.VisibleIndex = 7
        Me.gcMaturityDate.Width = 94
        '
        'gcUnitFaceValue
        '
        Me.gcUnitFaceValue.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcUnitFaceValue.AppearanceHeader.Options.UseFont = True
        Me.gcUnitFaceValue.Caption = "gcUnitFaceValue"
        Me.gcUnitFaceValue.DisplayFormat.FormatString = "{0:n}"
        Me.gcUnitFaceValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcUnitFaceValue.FieldName = "UnitFaceValue"
        Me.gcUnitFaceValue.Name = "gcUnitFaceValue"
        Me.gcUnitFaceValue.OptionsColumn.AllowEdit = False
        Me.gcUnitFaceValue.Visible = True
        Me.gcUnitFaceValue.VisibleIndex = 8
        Me.gcUnitFaceValue.Width = 86
        '
        'gcCostFC
        '
        Me.gcCostFC.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcCostFC.AppearanceHeader.Options.UseFont = True
        Me.gcCostFC.Caption = "gcCostFC"
        Me.gcCostFC.DisplayFormat.FormatString = "{0:n}"
        Me.gcCostFC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcCostFC.FieldName = "CostFC"
        Me.gcCostFC.Name = "gcCostFC"
        Me.gcCostFC.OptionsColumn.AllowEdit = False
        Me.gcCostFC.Visible = True
        Me.gcCostFC.VisibleIndex = 9
        '
        'gcCostSC
        '
        Me.gcCostSC.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcCostSC.AppearanceHeader.Options.UseFont = True
        Me.gcCostSC.Caption = "gcCostSC"
        Me.gcCostSC.DisplayFormat.FormatString = "{0:n}"
        Me.gcCostSC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcCostSC.FieldName = "CostSC"
        Me.gcCostSC.Name = "gcCostSC"
        Me.gcCostSC.OptionsColumn.AllowEdit = False
        Me.gcCostSC.Visible = True
        Me.gcCostSC.VisibleIndex = 10
        Me.gcCostSC.Width = 85
        '
        'gcqCPCode
        '
        Me.gcqCPCode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcqCPCode.AppearanceHeader.Options.UseFont = True
        Me.gcqCPCode.Caption = "gcqCPCode"
        Me.gcqCPCode.FieldName = "qCPCode"
        Me.gcqCPCode.Name = "gcqCPCode"
        Me.gcqCPCode.OptionsColumn.AllowEdit = False
        Me.gcqCPCode.Visible = True
        Me.gcqCPCode.VisibleIndex = 11
        Me.gcqCPCode.Width = 105
        '
        'gcqBankAccNo
        '
        Me.gcqBankAccNo.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcqBankAccNo.AppearanceHeader.Options.UseFont = True
        Me.gcqBankAccNo.Caption = "gcqBankAccNo"
        Me.gcqBankAccNo.FieldName = "qBankAccNo"
        Me.gcqBankAccNo.Name = "gcqBankAccNo"
        Me.gcqBankAccNo.OptionsColumn.AllowEdit = False
        Me.gcqBankAccNo.Visible = True
        Me.gcqBankAccNo.VisibleIndex = 12
        Me.gcqBankAccNo.Width = 97
        '
        'gcParcelID
        '
        Me.gcParcelID.Caption = "gcParcelID"
        Me.gcParcelID.FieldName = "ParcelID"
        Me.gcParcelID.Name = "gcParcelID"
        '
        'GcMMUpliftment
        '
        Me.GcMMUpliftment.Controls.Add(Me.GcTrantoUplift)
        Me.GcMMUpliftment.Controls.Add(Me.PanelControl4)
        Me.GcMMUpliftment.Dock = System.Windows.Forms.DockStyle.Top
        Me.GcMMUpliftment.Location = New System.Drawing.Point(0, 0)
        Me.GcMMUpliftment.Name = "GcMMUpliftment"
        Me.GcMMUpliftment.Size = New System.Drawing.Size(1230, 229)
        Me.GcMMUpliftment.TabIndex = 54
        Me.GcMMUpliftment.Text = "GcMMUpliftment"
        '
        'GcTrantoUplift
        '
        Me.GcTrantoUplift.Controls.Add(Me.chkBackDated)
        Me.GcTrantoUplift.Controls.Add(Me.deAccountingDate)
        Me.GcTrantoUplift.Controls.Add(Me.LblAccountingDate)
        Me.GcTrantoUplift.Controls.Add(Me.LblMoneyMarketType)
        Me.GcTrantoUplift.Controls.Add(Me.rgMMType)
        Me.GcTrantoUplift.Controls.Add(Me.calcIntRate)
        Me.GcTrantoUplift.Controls.Add(Me.CalcIntReceive)
        Me.GcTrantoUplift.Controls.Add(Me.mmRemarks)
        Me.GcTrantoUplift.Controls.Add(Me.LblInterestReceive)
        Me.GcTrantoUplift.Controls.Add(Me.LblRemarks)
        Me.GcTrantoUplift.Controls.Add(Me.LblInterestRate)
        Me.GcTrantoUplift.Location = New System.Drawing.Point(5, 23)
        Me.GcTrantoUplift.Name = "GcTrantoUplift"
        Me.GcTrantoUplift.Size = New System.Drawing.Size(484, 203)
        Me.GcTrantoUplift.TabIndex = 52
        Me.GcTrantoUplift.Text = "GcTrantoUplift"
        '
        'chkBackDated
        '
        Me.chkBackDated.Location = New System.Drawing.Point(348, 123)
        Me.chkBackDated.Name = "chkBackDated"
        Me.chkBackDated.Properties.Caption = "chkBackDated"
        Me.chkBackDated.Size = New System.Drawing.Size(118, 19)
        Me.chkBackDated.TabIndex = 22
        '
        'deAccountingDate
        '
        Me.deAccountingDate.EditValue = Nothing
        Me.deAccountingDate.Location = New System.Drawing.Point(166, 120)
        Me.deAccountingDate.Name = "deAccountingDate"
        Me.deAccountingDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deAccountingDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deAccountingDate.Properties.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.deAccountingDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.deAccountingDate.Properties.EditFormat.FormatString = "dd-MMM-yyyy"
        Me.deAccountingDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.deAccountingDate.Size = New System.Drawing.Size(175, 20)
        Me.deAccountingDate.TabIndex = 20
        '
        'LblAccountingDate
        '
        Me.LblAccountingDate.Location = New System.Drawing.Point(18, 123)
        Me.LblAccountingDate.Name = "LblAccountingDate"
        Me.LblAccountingDate.Size = New System.Drawing.Size(89, 13)
        Me.LblAccountingDate.TabIndex = 18
        Me.LblAccountingDate.Text = "LblAccountingDate"
        '
        'LblMoneyMarketType
        '
        Me.LblMoneyMarketType.Location = New System.Drawing.Point(18, 38)
        Me.LblMoneyMarketType.Name = "LblMoneyMarketType"
        Me.LblMoneyMarketType.Size = New System.Drawing.Size(102, 13)
        Me.LblMoneyMarketType.TabIndex = 17
        Me.LblMoneyMarketType.Text = "LblMoneyMarketType"
        '
        'rgMMType
        '
        Me.rgMMType.EditValue = True
        Me.rgMMType.Location = New System.Drawing.Point(166, 27)
        Me.rgMMType.Name = "rgMMType"
        Me.rgMMType.Properties.AccessibleName = ""
        Me.rgMMType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.rgMMType.Properties.Appearance.Options.UseBackColor = True
        Me.rgMMType.Properties.Columns = 2
        Me.rgMMType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(True, "Repo"), New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "Fixed Deposit")})
        Me.rgMMType.Size = New System.Drawing.Size(225, 35)
        ToolTipTitleItem1.Text = "Money Market Type"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Please select Money Market Type"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.rgMMType.SuperTip = SuperToolTip1
        Me.rgMMType.TabIndex = 4
        Me.rgMMType.ToolTipTitle = "Type"
        '
        'calcIntRate
        '
        Me.calcIntRate.Location = New System.Drawing.Point(166, 94)
        Me.calcIntRate.Name = "calcIntRate"
        Me.calcIntRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcIntRate.Properties.Appearance.Options.UseBackColor = True
        Me.calcIntRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcIntRate.Properties.Mask.EditMask = "f8"
        Me.calcIntRate.Size = New System.Drawing.Size(175, 20)
        ToolTipTitleItem2.Text = "Interest Rate"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Please Enter Interest Rate of this Placement. Please key in as 3.12345% format. I" & _
    "t will auto convert it to a valid amount."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.calcIntRate.SuperTip = SuperToolTip2
        Me.calcIntRate.TabIndex = 6
        '
        'CalcIntReceive
        '
        Me.CalcIntReceive.Location = New System.Drawing.Point(166, 68)
        Me.CalcIntReceive.Name = "CalcIntReceive"
        Me.CalcIntReceive.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcIntReceive.Properties.Appearance.Options.UseBackColor = True
        Me.CalcIntReceive.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcIntReceive.Properties.Mask.EditMask = "n2"
        Me.CalcIntReceive.Size = New System.Drawing.Size(175, 20)
        ToolTipTitleItem3.Text = "Interest Receive"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Please Enter Interest Receive of this Placement."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.CalcIntReceive.SuperTip = SuperToolTip3
        Me.CalcIntReceive.TabIndex = 5
        '
        'mmRemarks
        '
        Me.mmRemarks.Location = New System.Drawing.Point(166, 148)
        Me.mmRemarks.Name = "mmRemarks"
        Me.mmRemarks.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.mmRemarks.Properties.Appearance.Options.UseBackColor = True
        Me.mmRemarks.Properties.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.mmRemarks.Size = New System.Drawing.Size(300, 47)
        ToolTipTitleItem4.Text = "Remarks"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Please Enter Remarks Here." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.mmRemarks.SuperTip = SuperToolTip4
        Me.mmRemarks.TabIndex = 7
        '
        'LblInterestReceive
        '
        Me.LblInterestReceive.Location = New System.Drawing.Point(19, 71)
        Me.LblInterestReceive.Name = "LblInterestReceive"
        Me.LblInterestReceive.Size = New System.Drawing.Size(90, 13)
        Me.LblInterestReceive.TabIndex = 14
        Me.LblInterestReceive.Text = "LblInterestReceive"
        '
        'LblRemarks
        '
        Me.LblRemarks.Location = New System.Drawing.Point(18, 150)
        Me.LblRemarks.Name = "LblRemarks"
        Me.LblRemarks.Size = New System.Drawing.Size(54, 13)
        Me.LblRemarks.TabIndex = 16
        Me.LblRemarks.Text = "LblRemarks"
        '
        'LblInterestRate
        '
        Me.LblInterestRate.Location = New System.Drawing.Point(19, 97)
        Me.LblInterestRate.Name = "LblInterestRate"
        Me.LblInterestRate.Size = New System.Drawing.Size(75, 13)
        Me.LblInterestRate.TabIndex = 15
        Me.LblInterestRate.Text = "LblInterestRate"
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.txtBankAccNo)
        Me.PanelControl4.Controls.Add(Me.cmbFI)
        Me.PanelControl4.Controls.Add(Me.cmbFundCode)
        Me.PanelControl4.Controls.Add(Me.LblBankAccountNo)
        Me.PanelControl4.Controls.Add(Me.LblFI)
        Me.PanelControl4.Controls.Add(Me.LblFundTransferTo)
        Me.PanelControl4.Controls.Add(Me.chkTransfer)
        Me.PanelControl4.Location = New System.Drawing.Point(495, 54)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(350, 112)
        Me.PanelControl4.TabIndex = 42
        Me.PanelControl4.Visible = False
        '
        'txtBankAccNo
        '
        Me.txtBankAccNo.EditValue = ""
        Me.txtBankAccNo.Location = New System.Drawing.Point(150, 85)
        Me.txtBankAccNo.Name = "txtBankAccNo"
        Me.txtBankAccNo.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtBankAccNo.Properties.Appearance.Options.UseBackColor = True
        Me.txtBankAccNo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtBankAccNo.Size = New System.Drawing.Size(175, 20)
        Me.txtBankAccNo.TabIndex = 3
        '
        'cmbFI
        '
        Me.cmbFI.Location = New System.Drawing.Point(150, 59)
        Me.cmbFI.Name = "cmbFI"
        EditorButtonImageOptions1.EnableTransparency = False
        Me.cmbFI.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "...", -1, True, True, False, EditorButtonImageOptions1)})
        Me.cmbFI.Properties.DropDownRows = 8
        Me.cmbFI.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFI.Properties.HotTrackItems = False
        Me.cmbFI.Properties.NullText = ""
        Me.cmbFI.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbFI.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFI.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFI.Size = New System.Drawing.Size(175, 20)
        Me.cmbFI.TabIndex = 2
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(150, 33)
        Me.cmbFundCode.Name = "cmbFundCode"
        EditorButtonImageOptions2.EnableTransparency = False
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "...", -1, True, True, False, EditorButtonImageOptions2)})
        Me.cmbFundCode.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name1", "...")})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(175, 20)
        Me.cmbFundCode.TabIndex = 1
        '
        'LblBankAccountNo
        '
        Me.LblBankAccountNo.Location = New System.Drawing.Point(23, 88)
        Me.LblBankAccountNo.Name = "LblBankAccountNo"
        Me.LblBankAccountNo.Size = New System.Drawing.Size(88, 13)
        Me.LblBankAccountNo.TabIndex = 15
        Me.LblBankAccountNo.Text = "LblBankAccountNo"
        '
        'LblFI
        '
        Me.LblFI.Location = New System.Drawing.Point(23, 62)
        Me.LblFI.Name = "LblFI"
        Me.LblFI.Size = New System.Drawing.Size(23, 13)
        Me.LblFI.TabIndex = 14
        Me.LblFI.Text = "LblFI"
        '
        'LblFundTransferTo
        '
        Me.LblFundTransferTo.Location = New System.Drawing.Point(23, 36)
        Me.LblFundTransferTo.Name = "LblFundTransferTo"
        Me.LblFundTransferTo.Size = New System.Drawing.Size(90, 13)
        Me.LblFundTransferTo.TabIndex = 13
        Me.LblFundTransferTo.Text = "LblFundTransferTo"
        '
        'chkTransfer
        '
        Me.chkTransfer.AutoSize = True
        Me.chkTransfer.Location = New System.Drawing.Point(80, 14)
        Me.chkTransfer.Name = "chkTransfer"
        Me.chkTransfer.Size = New System.Drawing.Size(83, 17)
        Me.chkTransfer.TabIndex = 0
        Me.chkTransfer.Text = "chkTransfer"
        Me.chkTransfer.UseVisualStyleBackColor = True
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.PanelControl3)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 649)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1230, 60)
        Me.PanelControl1.TabIndex = 51
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.btnReverseUpliftment)
        Me.PanelControl3.Controls.Add(Me.btnSaveUplift)
        Me.PanelControl3.Controls.Add(Me.btnCancelUplift)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl3.Location = New System.Drawing.Point(904, 2)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(324, 56)
        Me.PanelControl3.TabIndex = 0
        '
        'btnSaveUplift
        '
        Me.btnSaveUplift.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSaveUplift.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSaveUplift.ImageOptions.Image = CType(resources.GetObject("btnSaveUplift.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSaveUplift.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSaveUplift.Location = New System.Drawing.Point(124, 0)
        Me.btnSaveUplift.Name = "btnSaveUplift"
        Me.btnSaveUplift.Size = New System.Drawing.Size(100, 56)
        ToolTipTitleItem5.Text = "Uplift Money Market" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Click To Save Upliftment Placement. "
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.btnSaveUplift.SuperTip = SuperToolTip5
        Me.btnSaveUplift.TabIndex = 8
        Me.btnSaveUplift.Text = "btnSaveUplift"
        '
        'btnCancelUplift
        '
        Me.btnCancelUplift.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnCancelUplift.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btnCancelUplift.Appearance.Options.UseForeColor = True
        Me.btnCancelUplift.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnCancelUplift.ImageOptions.Image = CType(resources.GetObject("btnCancelUplift.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCancelUplift.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnCancelUplift.Location = New System.Drawing.Point(224, 0)
        Me.btnCancelUplift.Name = "btnCancelUplift"
        Me.btnCancelUplift.Size = New System.Drawing.Size(100, 56)
        ToolTipTitleItem6.Text = "Cancel Upliftment"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Click To Cancel Upliftment."
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.btnCancelUplift.SuperTip = SuperToolTip6
        Me.btnCancelUplift.TabIndex = 9
        Me.btnCancelUplift.Text = "btnCancelUplift"
        '
        'btnReverseUpliftment
        '
        Me.btnReverseUpliftment.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnReverseUpliftment.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btnReverseUpliftment.Appearance.Options.UseForeColor = True
        Me.btnReverseUpliftment.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnReverseUpliftment.ImageOptions.Image = CType(resources.GetObject("btnReverseUpliftment.ImageOptions.Image"), System.Drawing.Image)
        Me.btnReverseUpliftment.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnReverseUpliftment.Location = New System.Drawing.Point(24, 0)
        Me.btnReverseUpliftment.Name = "btnReverseUpliftment"
        Me.btnReverseUpliftment.Size = New System.Drawing.Size(100, 56)
        ToolTipTitleItem7.Text = "Cancel Upliftment"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Click To Cancel Upliftment."
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.btnReverseUpliftment.SuperTip = SuperToolTip7
        Me.btnReverseUpliftment.TabIndex = 10
        Me.btnReverseUpliftment.Text = "btnReverseUpliftment"
        '
        'UCRPRepoUpliftmentScr
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.XtraScrollableControl1)
        Me.Name = "UCRPRepoUpliftmentScr"
        Me.Size = New System.Drawing.Size(1230, 709)
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl1.ResumeLayout(False)
        CType(Me.GcTrantoUplift2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GcTrantoUplift2.ResumeLayout(False)
        CType(Me.gcMMUpliftTrn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvMMUpliftTrn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcMMUpliftment, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GcMMUpliftment.ResumeLayout(False)
        CType(Me.GcTrantoUplift, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GcTrantoUplift.ResumeLayout(False)
        Me.GcTrantoUplift.PerformLayout()
        CType(Me.chkBackDated.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deAccountingDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deAccountingDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rgMMType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcIntRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcIntReceive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mmRemarks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.PanelControl4.PerformLayout()
        CType(Me.txtBankAccNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.DateTimeChartRangeControlClient1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents btnCancelUplift As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSaveUplift As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gcMMUpliftTrn As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvMMUpliftTrn As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gcSelect As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcqMasterID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcqFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcqStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcAccruedInterest As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcPurchaseYTM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcPurchaseDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcMaturityDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcUnitFaceValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcCostFC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcqCPCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcqBankAccNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents rgMMType As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtBankAccNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbFI As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblBankAccountNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblFI As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblFundTransferTo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkTransfer As System.Windows.Forms.CheckBox
    Friend WithEvents GcMMUpliftment As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CalcIntReceive As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents calcIntRate As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents mmRemarks As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LblRemarks As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblInterestRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblInterestReceive As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RepositoryItemCheckEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents GcTrantoUplift As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LblMoneyMarketType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GcTrantoUplift2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcParcelID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcCostSC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LblAccountingDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkBackDated As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents deAccountingDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DateTimeChartRangeControlClient1 As DevExpress.XtraEditors.DateTimeChartRangeControlClient
    Friend WithEvents btnReverseUpliftment As DevExpress.XtraEditors.SimpleButton
End Class
