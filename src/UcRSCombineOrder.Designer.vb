<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRSCombineOrder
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
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule3 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue3 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule4 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue4 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRSCombineOrder))
        Me.GvColNetProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColSelect = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ChkSelect = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GrpOrder = New DevExpress.XtraEditors.GroupControl()
        Me.GridOrder = New DevExpress.XtraGrid.GridControl()
        Me.GridViewOrder = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvColOrderGrpID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColDealer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColTrnCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColOrderQty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColAlloQty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColAlloPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColBrokerage = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColClearingFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColStampDuty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColOtherFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColGST = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColGSTRevCharge = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColVATF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColSalesTax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColTranLevy = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PnFooter = New DevExpress.XtraEditors.PanelControl()
        Me.BtnCombine = New DevExpress.XtraEditors.SimpleButton()
        Me.GrpSelection = New DevExpress.XtraEditors.GroupControl()
        Me.BtnListOrder = New DevExpress.XtraEditors.SimpleButton()
        Me.CmbBuySell = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LblMode = New DevExpress.XtraEditors.LabelControl()
        Me.CmbBroker = New DevExpress.XtraEditors.LookUpEdit()
        Me.LblBroker = New DevExpress.XtraEditors.LabelControl()
        Me.CmbStock = New DevExpress.XtraEditors.LookUpEdit()
        Me.LblStockCode = New DevExpress.XtraEditors.LabelControl()
        CType(Me.ChkSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpOrder.SuspendLayout()
        CType(Me.GridOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnFooter.SuspendLayout()
        CType(Me.GrpSelection, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpSelection.SuspendLayout()
        CType(Me.CmbBuySell.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbBroker.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbStock.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GvColNetProceed
        '
        Me.GvColNetProceed.Caption = "GvColNetProceed"
        Me.GvColNetProceed.DisplayFormat.FormatString = "{0:n}"
        Me.GvColNetProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColNetProceed.FieldName = "NetProceed"
        Me.GvColNetProceed.Name = "GvColNetProceed"
        Me.GvColNetProceed.OptionsColumn.AllowEdit = False
        Me.GvColNetProceed.Visible = True
        Me.GvColNetProceed.VisibleIndex = 16
        '
        'GvColSelect
        '
        Me.GvColSelect.Caption = "-"
        Me.GvColSelect.ColumnEdit = Me.ChkSelect
        Me.GvColSelect.FieldName = "Select"
        Me.GvColSelect.MaxWidth = 40
        Me.GvColSelect.Name = "GvColSelect"
        Me.GvColSelect.Visible = True
        Me.GvColSelect.VisibleIndex = 0
        Me.GvColSelect.Width = 41
        '
        'ChkSelect
        '
        Me.ChkSelect.AutoHeight = False
        Me.ChkSelect.Name = "ChkSelect"
        '
        'GrpOrder
        '
        Me.GrpOrder.Controls.Add(Me.GridOrder)
        Me.GrpOrder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpOrder.Location = New System.Drawing.Point(275, 0)
        Me.GrpOrder.Name = "GrpOrder"
        Me.GrpOrder.Size = New System.Drawing.Size(749, 540)
        Me.GrpOrder.TabIndex = 0
        Me.GrpOrder.Text = "GrpOrder"
        '
        'GridOrder
        '
        Me.GridOrder.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridOrder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridOrder.Location = New System.Drawing.Point(2, 20)
        Me.GridOrder.MainView = Me.GridViewOrder
        Me.GridOrder.Name = "GridOrder"
        Me.GridOrder.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ChkSelect})
        Me.GridOrder.Size = New System.Drawing.Size(745, 518)
        Me.GridOrder.TabIndex = 16
        Me.GridOrder.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewOrder})
        '
        'GridViewOrder
        '
        Me.GridViewOrder.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvColOrderGrpID, Me.GvColSelect, Me.GvColDealer, Me.GvColFundCode, Me.GvColTrnCode, Me.GvColOrderQty, Me.GvColPrice, Me.GvColAlloQty, Me.GvColAlloPrice, Me.GvColBrokerage, Me.GvColClearingFee, Me.GvColStampDuty, Me.GvColOtherFee, Me.GvColGST, Me.GvColGSTRevCharge, Me.GvColVATF, Me.GvColSalesTax, Me.GvColTranLevy, Me.GvColNetProceed})
        GridFormatRule1.Column = Me.GvColNetProceed
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.ForeColor = System.Drawing.Color.Crimson
        FormatConditionRuleValue1.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue1.Value1 = "0"
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule2.Column = Me.GvColNetProceed
        GridFormatRule2.Name = "Format1"
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.GreaterOrEqual
        FormatConditionRuleValue2.Value1 = "0"
        GridFormatRule2.Rule = FormatConditionRuleValue2
        GridFormatRule3.ApplyToRow = True
        GridFormatRule3.Column = Me.GvColSelect
        GridFormatRule3.Name = "Format2"
        FormatConditionRuleValue3.Appearance.BackColor = System.Drawing.Color.LightGreen
        FormatConditionRuleValue3.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue3.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue3.Value1 = True
        GridFormatRule3.Rule = FormatConditionRuleValue3
        GridFormatRule4.ApplyToRow = True
        GridFormatRule4.Column = Me.GvColSelect
        GridFormatRule4.Name = "Format3"
        FormatConditionRuleValue4.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue4.Value1 = False
        GridFormatRule4.Rule = FormatConditionRuleValue4
        Me.GridViewOrder.FormatRules.Add(GridFormatRule1)
        Me.GridViewOrder.FormatRules.Add(GridFormatRule2)
        Me.GridViewOrder.FormatRules.Add(GridFormatRule3)
        Me.GridViewOrder.FormatRules.Add(GridFormatRule4)
        Me.GridViewOrder.GridControl = Me.GridOrder
        Me.GridViewOrder.GroupCount = 1
        Me.GridViewOrder.Name = "GridViewOrder"
        Me.GridViewOrder.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridViewOrder.OptionsCustomization.AllowGroup = False
        Me.GridViewOrder.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewOrder.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridViewOrder.OptionsView.ShowFooter = True
        Me.GridViewOrder.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GvColOrderGrpID, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GvColOrderGrpID
        '
        Me.GvColOrderGrpID.Caption = "GvColOrderGrpID"
        Me.GvColOrderGrpID.FieldName = "OrderGrpID"
        Me.GvColOrderGrpID.Name = "GvColOrderGrpID"
        Me.GvColOrderGrpID.OptionsColumn.AllowEdit = False
        Me.GvColOrderGrpID.Visible = True
        Me.GvColOrderGrpID.VisibleIndex = 0
        '
        'GvColDealer
        '
        Me.GvColDealer.Caption = "GvColDealer"
        Me.GvColDealer.FieldName = "DealerKeyInBy"
        Me.GvColDealer.MinWidth = 50
        Me.GvColDealer.Name = "GvColDealer"
        Me.GvColDealer.OptionsColumn.AllowEdit = False
        Me.GvColDealer.Visible = True
        Me.GvColDealer.VisibleIndex = 1
        Me.GvColDealer.Width = 50
        '
        'GvColFundCode
        '
        Me.GvColFundCode.Caption = "GvColFundCode"
        Me.GvColFundCode.FieldName = "qFundCode"
        Me.GvColFundCode.Name = "GvColFundCode"
        Me.GvColFundCode.OptionsColumn.AllowEdit = False
        Me.GvColFundCode.Visible = True
        Me.GvColFundCode.VisibleIndex = 2
        '
        'GvColTrnCode
        '
        Me.GvColTrnCode.FieldName = "qTrnCode"
        Me.GvColTrnCode.Name = "GvColTrnCode"
        Me.GvColTrnCode.OptionsColumn.AllowEdit = False
        Me.GvColTrnCode.Visible = True
        Me.GvColTrnCode.VisibleIndex = 3
        Me.GvColTrnCode.Width = 20
        '
        'GvColOrderQty
        '
        Me.GvColOrderQty.Caption = "GvColOrderQty"
        Me.GvColOrderQty.DisplayFormat.FormatString = "{0:n}"
        Me.GvColOrderQty.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColOrderQty.FieldName = "OrderQty"
        Me.GvColOrderQty.Name = "GvColOrderQty"
        Me.GvColOrderQty.OptionsColumn.AllowEdit = False
        Me.GvColOrderQty.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvColOrderQty.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "OrderQty", "Total = {0:N2}", "1")})
        Me.GvColOrderQty.Visible = True
        Me.GvColOrderQty.VisibleIndex = 4
        '
        'GvColPrice
        '
        Me.GvColPrice.Caption = "GvColPrice"
        Me.GvColPrice.DisplayFormat.FormatString = "#,#.####"
        Me.GvColPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColPrice.FieldName = "OrderPrice"
        Me.GvColPrice.Name = "GvColPrice"
        Me.GvColPrice.OptionsColumn.AllowEdit = False
        Me.GvColPrice.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvColPrice.Visible = True
        Me.GvColPrice.VisibleIndex = 5
        Me.GvColPrice.Width = 55
        '
        'GvColAlloQty
        '
        Me.GvColAlloQty.Caption = "GvColAlloQty"
        Me.GvColAlloQty.DisplayFormat.FormatString = "{0:n}"
        Me.GvColAlloQty.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColAlloQty.FieldName = "AlloQty"
        Me.GvColAlloQty.Name = "GvColAlloQty"
        Me.GvColAlloQty.OptionsColumn.AllowEdit = False
        Me.GvColAlloQty.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "AlloQty", "Total = {0:N2}", "1")})
        Me.GvColAlloQty.Visible = True
        Me.GvColAlloQty.VisibleIndex = 6
        '
        'GvColAlloPrice
        '
        Me.GvColAlloPrice.Caption = "GvColAlloPrice"
        Me.GvColAlloPrice.DisplayFormat.FormatString = "#,#.####"
        Me.GvColAlloPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColAlloPrice.FieldName = "AlloPrice"
        Me.GvColAlloPrice.Name = "GvColAlloPrice"
        Me.GvColAlloPrice.OptionsColumn.AllowEdit = False
        Me.GvColAlloPrice.Visible = True
        Me.GvColAlloPrice.VisibleIndex = 7
        Me.GvColAlloPrice.Width = 55
        '
        'GvColBrokerage
        '
        Me.GvColBrokerage.Caption = "GvColBrokerage"
        Me.GvColBrokerage.DisplayFormat.FormatString = "{0:n}"
        Me.GvColBrokerage.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColBrokerage.FieldName = "BrokerageFee"
        Me.GvColBrokerage.Name = "GvColBrokerage"
        Me.GvColBrokerage.OptionsColumn.AllowEdit = False
        Me.GvColBrokerage.Visible = True
        Me.GvColBrokerage.VisibleIndex = 8
        Me.GvColBrokerage.Width = 55
        '
        'GvColClearingFee
        '
        Me.GvColClearingFee.Caption = "GvColClearingFee"
        Me.GvColClearingFee.DisplayFormat.FormatString = "{0:n}"
        Me.GvColClearingFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColClearingFee.FieldName = "ClearingFee"
        Me.GvColClearingFee.Name = "GvColClearingFee"
        Me.GvColClearingFee.OptionsColumn.AllowEdit = False
        Me.GvColClearingFee.Visible = True
        Me.GvColClearingFee.VisibleIndex = 9
        Me.GvColClearingFee.Width = 55
        '
        'GvColStampDuty
        '
        Me.GvColStampDuty.Caption = "GvColStampDuty"
        Me.GvColStampDuty.DisplayFormat.FormatString = "{0:n}"
        Me.GvColStampDuty.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColStampDuty.FieldName = "StampDuty"
        Me.GvColStampDuty.Name = "GvColStampDuty"
        Me.GvColStampDuty.OptionsColumn.AllowEdit = False
        Me.GvColStampDuty.Visible = True
        Me.GvColStampDuty.VisibleIndex = 10
        Me.GvColStampDuty.Width = 55
        '
        'GvColOtherFee
        '
        Me.GvColOtherFee.Caption = "GvColOtherFee"
        Me.GvColOtherFee.DisplayFormat.FormatString = "{0:n}"
        Me.GvColOtherFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColOtherFee.FieldName = "OtherFee"
        Me.GvColOtherFee.Name = "GvColOtherFee"
        Me.GvColOtherFee.OptionsColumn.AllowEdit = False
        Me.GvColOtherFee.Visible = True
        Me.GvColOtherFee.VisibleIndex = 11
        Me.GvColOtherFee.Width = 58
        '
        'GvColGST
        '
        Me.GvColGST.Caption = "GvColGST"
        Me.GvColGST.DisplayFormat.FormatString = "{0:n}"
        Me.GvColGST.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColGST.FieldName = "VAT"
        Me.GvColGST.Name = "GvColGST"
        Me.GvColGST.OptionsColumn.AllowEdit = False
        Me.GvColGST.Visible = True
        Me.GvColGST.VisibleIndex = 12
        Me.GvColGST.Width = 61
        '
        'GvColGSTRevCharge
        '
        Me.GvColGSTRevCharge.Caption = "GvColGSTRevCharge"
        Me.GvColGSTRevCharge.DisplayFormat.FormatString = "{0:n}"
        Me.GvColGSTRevCharge.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColGSTRevCharge.FieldName = "GSTRevCharge"
        Me.GvColGSTRevCharge.Name = "GvColGSTRevCharge"
        Me.GvColGSTRevCharge.OptionsColumn.AllowEdit = False
        Me.GvColGSTRevCharge.Width = 68
        '
        'GvColVATF
        '
        Me.GvColVATF.Caption = "GvColVATF"
        Me.GvColVATF.DisplayFormat.FormatString = "{0:n}"
        Me.GvColVATF.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColVATF.FieldName = "VATF"
        Me.GvColVATF.Name = "GvColVATF"
        Me.GvColVATF.Visible = True
        Me.GvColVATF.VisibleIndex = 13
        '
        'GvColSalesTax
        '
        Me.GvColSalesTax.Caption = "GvColSalesTax"
        Me.GvColSalesTax.DisplayFormat.FormatString = "{0:n}"
        Me.GvColSalesTax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColSalesTax.FieldName = "SalesTax"
        Me.GvColSalesTax.Name = "GvColSalesTax"
        Me.GvColSalesTax.Visible = True
        Me.GvColSalesTax.VisibleIndex = 14
        '
        'GvColTranLevy
        '
        Me.GvColTranLevy.Caption = "GvColTranLevy"
        Me.GvColTranLevy.DisplayFormat.FormatString = "{0:n}"
        Me.GvColTranLevy.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColTranLevy.FieldName = "TransactionLevy"
        Me.GvColTranLevy.Name = "GvColTranLevy"
        Me.GvColTranLevy.Visible = True
        Me.GvColTranLevy.VisibleIndex = 15
        '
        'PnFooter
        '
        Me.PnFooter.Controls.Add(Me.BtnCombine)
        Me.PnFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnFooter.Location = New System.Drawing.Point(0, 540)
        Me.PnFooter.Name = "PnFooter"
        Me.PnFooter.Size = New System.Drawing.Size(1024, 60)
        Me.PnFooter.TabIndex = 10
        '
        'BtnCombine
        '
        Me.BtnCombine.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnCombine.ImageOptions.Image = CType(resources.GetObject("BtnCombine.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnCombine.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnCombine.Location = New System.Drawing.Point(922, 2)
        Me.BtnCombine.Name = "BtnCombine"
        Me.BtnCombine.Size = New System.Drawing.Size(100, 56)
        Me.BtnCombine.TabIndex = 5
        Me.BtnCombine.Text = "BtnCombine"
        '
        'GrpSelection
        '
        Me.GrpSelection.Controls.Add(Me.BtnListOrder)
        Me.GrpSelection.Controls.Add(Me.CmbBuySell)
        Me.GrpSelection.Controls.Add(Me.LblMode)
        Me.GrpSelection.Controls.Add(Me.CmbBroker)
        Me.GrpSelection.Controls.Add(Me.LblBroker)
        Me.GrpSelection.Controls.Add(Me.CmbStock)
        Me.GrpSelection.Controls.Add(Me.LblStockCode)
        Me.GrpSelection.Dock = System.Windows.Forms.DockStyle.Left
        Me.GrpSelection.Location = New System.Drawing.Point(0, 0)
        Me.GrpSelection.Name = "GrpSelection"
        Me.GrpSelection.Size = New System.Drawing.Size(275, 540)
        Me.GrpSelection.TabIndex = 2
        Me.GrpSelection.Text = "GrpSelection"
        '
        'BtnListOrder
        '
        Me.BtnListOrder.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnListOrder.ImageOptions.Image = CType(resources.GetObject("BtnListOrder.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnListOrder.Location = New System.Drawing.Point(99, 117)
        Me.BtnListOrder.Name = "BtnListOrder"
        Me.BtnListOrder.Size = New System.Drawing.Size(100, 40)
        Me.BtnListOrder.TabIndex = 4
        Me.BtnListOrder.Text = "BtnListOrder"
        '
        'CmbBuySell
        '
        Me.CmbBuySell.Location = New System.Drawing.Point(99, 91)
        Me.CmbBuySell.Name = "CmbBuySell"
        Me.CmbBuySell.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbBuySell.Properties.Appearance.Options.UseBackColor = True
        Me.CmbBuySell.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbBuySell.Properties.Items.AddRange(New Object() {"Buy", "Sell"})
        Me.CmbBuySell.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.CmbBuySell.Size = New System.Drawing.Size(100, 20)
        Me.CmbBuySell.TabIndex = 3
        '
        'LblMode
        '
        Me.LblMode.Location = New System.Drawing.Point(25, 94)
        Me.LblMode.Name = "LblMode"
        Me.LblMode.Size = New System.Drawing.Size(61, 13)
        Me.LblMode.TabIndex = 22
        Me.LblMode.Text = "LblTranMode"
        '
        'CmbBroker
        '
        Me.CmbBroker.EditValue = " "
        Me.CmbBroker.Location = New System.Drawing.Point(99, 65)
        Me.CmbBroker.Name = "CmbBroker"
        Me.CmbBroker.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbBroker.Properties.Appearance.Options.UseBackColor = True
        Me.CmbBroker.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbBroker.Properties.NullText = ""
        Me.CmbBroker.Properties.PopupWidth = 350
        Me.CmbBroker.Size = New System.Drawing.Size(150, 20)
        Me.CmbBroker.TabIndex = 2
        '
        'LblBroker
        '
        Me.LblBroker.Location = New System.Drawing.Point(25, 68)
        Me.LblBroker.Name = "LblBroker"
        Me.LblBroker.Size = New System.Drawing.Size(44, 13)
        Me.LblBroker.TabIndex = 20
        Me.LblBroker.Text = "LblBroker"
        '
        'CmbStock
        '
        Me.CmbStock.EditValue = " "
        Me.CmbStock.Location = New System.Drawing.Point(99, 39)
        Me.CmbStock.Name = "CmbStock"
        Me.CmbStock.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbStock.Properties.Appearance.Options.UseBackColor = True
        Me.CmbStock.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbStock.Properties.NullText = ""
        Me.CmbStock.Properties.PopupWidth = 350
        Me.CmbStock.Size = New System.Drawing.Size(150, 20)
        Me.CmbStock.TabIndex = 1
        '
        'LblStockCode
        '
        Me.LblStockCode.Location = New System.Drawing.Point(25, 42)
        Me.LblStockCode.Name = "LblStockCode"
        Me.LblStockCode.Size = New System.Drawing.Size(64, 13)
        Me.LblStockCode.TabIndex = 15
        Me.LblStockCode.Text = "LblStockCode"
        '
        'UcRSCombineOrder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GrpOrder)
        Me.Controls.Add(Me.GrpSelection)
        Me.Controls.Add(Me.PnFooter)
        Me.Name = "UcRSCombineOrder"
        Me.Size = New System.Drawing.Size(1024, 600)
        CType(Me.ChkSelect, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpOrder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpOrder.ResumeLayout(False)
        CType(Me.GridOrder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewOrder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnFooter.ResumeLayout(False)
        CType(Me.GrpSelection, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpSelection.ResumeLayout(False)
        Me.GrpSelection.PerformLayout()
        CType(Me.CmbBuySell.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbBroker.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbStock.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PnFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GrpOrder As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BtnCombine As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridOrder As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewOrder As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CmbStock As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GvColOrderQty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColTrnCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GrpSelection As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CmbBroker As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LblBroker As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblMode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbBuySell As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents BtnListOrder As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GvColSelect As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ChkSelect As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents GvColDealer As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColAlloPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColAlloQty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColBrokerage As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColClearingFee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColStampDuty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColOtherFee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColGST As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColGSTRevCharge As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColNetProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColOrderGrpID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColVATF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColSalesTax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColTranLevy As DevExpress.XtraGrid.Columns.GridColumn

End Class
