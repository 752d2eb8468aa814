Partial Class UcRPEQTContraTrade
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim GridFormatRule As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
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
        Me.gvColSaleSelect = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ChkSaleSelect = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.gvColSelect = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ChkSelect = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.gvBrokerage = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.gvClearingFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.gvStampDuty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.gvGST = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.GrpHeader = New DevExpress.XtraEditors.GroupControl()
        Me.DtpTradeDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblTradeDate = New DevExpress.XtraEditors.LabelControl()
        Me.BtnSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.CmbCpCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblCpCode = New DevExpress.XtraEditors.LabelControl()
        Me.CmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.CmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.PnlFooter = New DevExpress.XtraEditors.PanelControl()
        Me.BtnReset = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.GrpSaleTran = New DevExpress.XtraEditors.GroupControl()
        Me.GridTrnSale = New DevExpress.XtraGrid.GridControl()
        Me.GridViewSale = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColTrnID_Sell = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColTrnCode_Sell = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColTradeDate_Sell = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColUFV_Sell = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColPrice_Sell = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColCostFC_Sell = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColDealer_Sell = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GrpPurchaseTran = New DevExpress.XtraEditors.GroupControl()
        Me.GridTrnPurchase = New DevExpress.XtraGrid.GridControl()
        Me.GridViewPurchase = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColTranID_Purchase = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColTrnCode_Purchase = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColTradeDate_Purchase = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColUFV_Purchase = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColPrice_Purchase = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColCostFC_Purchase = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColDealer_Purchase = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DvpSearch = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.GrpContraTrn = New DevExpress.XtraEditors.GroupControl()
        Me.GridTrnContra = New DevExpress.XtraGrid.GridControl()
        Me.GridViewContra = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvTranCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvPurchaseDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvUnit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvCostFC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvPortFolioM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvEventID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvOriEventID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvGSTRev = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvPayDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvNetProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvGrossProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvContra = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvTranExpenses = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvTranAmortAccre = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvCostSC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvTranBuyCapital = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.GvColVATF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColSalesTax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColTransactionLevy = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.ChkSaleSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpHeader.SuspendLayout()
        CType(Me.DtpTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtpTradeDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCpCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnlFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlFooter.SuspendLayout()
        CType(Me.GrpSaleTran, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpSaleTran.SuspendLayout()
        CType(Me.GridTrnSale, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewSale, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpPurchaseTran, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpPurchaseTran.SuspendLayout()
        CType(Me.GridTrnPurchase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewPurchase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DvpSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.GrpContraTrn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpContraTrn.SuspendLayout()
        CType(Me.GridTrnContra, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewContra, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'gvColSaleSelect
        '
        Me.gvColSaleSelect.Caption = "-"
        Me.gvColSaleSelect.ColumnEdit = Me.ChkSaleSelect
        Me.gvColSaleSelect.FieldName = "Select"
        Me.gvColSaleSelect.Name = "gvColSaleSelect"
        Me.gvColSaleSelect.Visible = True
        Me.gvColSaleSelect.VisibleIndex = 0
        Me.gvColSaleSelect.Width = 32
        '
        'ChkSaleSelect
        '
        Me.ChkSaleSelect.AutoHeight = False
        Me.ChkSaleSelect.Name = "ChkSaleSelect"
        '
        'gvColSelect
        '
        Me.gvColSelect.Caption = "-"
        Me.gvColSelect.ColumnEdit = Me.ChkSelect
        Me.gvColSelect.FieldName = "Select"
        Me.gvColSelect.MaxWidth = 40
        Me.gvColSelect.Name = "gvColSelect"
        Me.gvColSelect.Visible = True
        Me.gvColSelect.VisibleIndex = 0
        Me.gvColSelect.Width = 40
        '
        'ChkSelect
        '
        Me.ChkSelect.AutoHeight = False
        Me.ChkSelect.Name = "ChkSelect"
        '
        'gvBrokerage
        '
        Me.gvBrokerage.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvBrokerage.AppearanceCell.Options.UseBackColor = True
        Me.gvBrokerage.Caption = "gvBrokerage"
        Me.gvBrokerage.ColumnEdit = Me.RepositoryItemCalcEdit1
        Me.gvBrokerage.DisplayFormat.FormatString = "n"
        Me.gvBrokerage.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvBrokerage.FieldName = "BrokerageFee"
        Me.gvBrokerage.Name = "gvBrokerage"
        Me.gvBrokerage.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvBrokerage.Visible = True
        Me.gvBrokerage.VisibleIndex = 5
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Mask.EditMask = "n2"
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'gvClearingFee
        '
        Me.gvClearingFee.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvClearingFee.AppearanceCell.Options.UseBackColor = True
        Me.gvClearingFee.Caption = "gvClearingFee"
        Me.gvClearingFee.ColumnEdit = Me.RepositoryItemCalcEdit3
        Me.gvClearingFee.DisplayFormat.FormatString = "n"
        Me.gvClearingFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvClearingFee.FieldName = "ClearingFee"
        Me.gvClearingFee.Name = "gvClearingFee"
        Me.gvClearingFee.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvClearingFee.Visible = True
        Me.gvClearingFee.VisibleIndex = 6
        '
        'RepositoryItemCalcEdit3
        '
        Me.RepositoryItemCalcEdit3.AutoHeight = False
        Me.RepositoryItemCalcEdit3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit3.Mask.EditMask = "n2"
        Me.RepositoryItemCalcEdit3.Name = "RepositoryItemCalcEdit3"
        '
        'gvStampDuty
        '
        Me.gvStampDuty.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvStampDuty.AppearanceCell.Options.UseBackColor = True
        Me.gvStampDuty.Caption = "gvStampDuty"
        Me.gvStampDuty.ColumnEdit = Me.RepositoryItemCalcEdit2
        Me.gvStampDuty.DisplayFormat.FormatString = "n"
        Me.gvStampDuty.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvStampDuty.FieldName = "StampDuty"
        Me.gvStampDuty.Name = "gvStampDuty"
        Me.gvStampDuty.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvStampDuty.Visible = True
        Me.gvStampDuty.VisibleIndex = 7
        '
        'RepositoryItemCalcEdit2
        '
        Me.RepositoryItemCalcEdit2.AutoHeight = False
        Me.RepositoryItemCalcEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit2.Mask.EditMask = "n2"
        Me.RepositoryItemCalcEdit2.Name = "RepositoryItemCalcEdit2"
        '
        'gvGST
        '
        Me.gvGST.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvGST.AppearanceCell.Options.UseBackColor = True
        Me.gvGST.Caption = "gvGST"
        Me.gvGST.ColumnEdit = Me.RepositoryItemCalcEdit4
        Me.gvGST.DisplayFormat.FormatString = "n"
        Me.gvGST.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvGST.FieldName = "VAT"
        Me.gvGST.Name = "gvGST"
        Me.gvGST.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvGST.Visible = True
        Me.gvGST.VisibleIndex = 8
        '
        'RepositoryItemCalcEdit4
        '
        Me.RepositoryItemCalcEdit4.AutoHeight = False
        Me.RepositoryItemCalcEdit4.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit4.Mask.EditMask = "n2"
        Me.RepositoryItemCalcEdit4.Name = "RepositoryItemCalcEdit4"
        '
        'GrpHeader
        '
        Me.GrpHeader.Controls.Add(Me.DtpTradeDate)
        Me.GrpHeader.Controls.Add(Me.lblTradeDate)
        Me.GrpHeader.Controls.Add(Me.BtnSearch)
        Me.GrpHeader.Controls.Add(Me.CmbCpCode)
        Me.GrpHeader.Controls.Add(Me.lblCpCode)
        Me.GrpHeader.Controls.Add(Me.CmbStockCode)
        Me.GrpHeader.Controls.Add(Me.lblStockCode)
        Me.GrpHeader.Controls.Add(Me.CmbFundCode)
        Me.GrpHeader.Controls.Add(Me.lblFundCode)
        Me.GrpHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrpHeader.Location = New System.Drawing.Point(0, 0)
        Me.GrpHeader.Name = "GrpHeader"
        Me.GrpHeader.Size = New System.Drawing.Size(1120, 88)
        Me.GrpHeader.TabIndex = 1
        Me.GrpHeader.Text = "GrpHeader"
        '
        'DtpTradeDate
        '
        Me.DtpTradeDate.EditValue = Nothing
        Me.DtpTradeDate.Location = New System.Drawing.Point(477, 55)
        Me.DtpTradeDate.Name = "DtpTradeDate"
        Me.DtpTradeDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DtpTradeDate.Properties.Appearance.Options.UseBackColor = True
        Me.DtpTradeDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtpTradeDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtpTradeDate.Size = New System.Drawing.Size(150, 20)
        Me.DtpTradeDate.TabIndex = 3
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.DvpSearch.SetValidationRule(Me.DtpTradeDate, ConditionValidationRule1)
        '
        'lblTradeDate
        '
        Me.lblTradeDate.Location = New System.Drawing.Point(356, 62)
        Me.lblTradeDate.Name = "lblTradeDate"
        Me.lblTradeDate.Size = New System.Drawing.Size(61, 13)
        Me.lblTradeDate.TabIndex = 7
        Me.lblTradeDate.Text = "lblTradeDate"
        '
        'BtnSearch
        '
        Me.BtnSearch.ImageOptions.Image = My.Resources.Resources.Fendaren_Search
        Me.BtnSearch.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnSearch.Location = New System.Drawing.Point(652, 22)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(100, 56)
        Me.BtnSearch.TabIndex = 4
        Me.BtnSearch.Text = "BtnSearch"
        '
        'CmbCpCode
        '
        Me.CmbCpCode.Location = New System.Drawing.Point(477, 29)
        Me.CmbCpCode.Name = "CmbCpCode"
        Me.CmbCpCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCpCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCpCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbCpCode.Properties.DropDownRows = 8
        Me.CmbCpCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbCpCode.Properties.HotTrackItems = False
        Me.CmbCpCode.Properties.NullText = ""
        Me.CmbCpCode.Properties.PopupWidth = 350
        Me.CmbCpCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbCpCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbCpCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCpCode.Size = New System.Drawing.Size(150, 20)
        Me.CmbCpCode.TabIndex = 2
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.DvpSearch.SetValidationRule(Me.CmbCpCode, ConditionValidationRule2)
        '
        'lblCpCode
        '
        Me.lblCpCode.Location = New System.Drawing.Point(356, 32)
        Me.lblCpCode.Name = "lblCpCode"
        Me.lblCpCode.Size = New System.Drawing.Size(48, 13)
        Me.lblCpCode.TabIndex = 6
        Me.lblCpCode.Text = "lblCpCode"
        '
        'CmbStockCode
        '
        Me.CmbStockCode.Location = New System.Drawing.Point(166, 55)
        Me.CmbStockCode.Name = "CmbStockCode"
        Me.CmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbStockCode.Properties.DropDownRows = 8
        Me.CmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbStockCode.Properties.HotTrackItems = False
        Me.CmbStockCode.Properties.NullText = ""
        Me.CmbStockCode.Properties.PopupWidth = 350
        Me.CmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbStockCode.Size = New System.Drawing.Size(150, 20)
        Me.CmbStockCode.TabIndex = 1
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.DvpSearch.SetValidationRule(Me.CmbStockCode, ConditionValidationRule3)
        '
        'lblStockCode
        '
        Me.lblStockCode.Location = New System.Drawing.Point(45, 58)
        Me.lblStockCode.Name = "lblStockCode"
        Me.lblStockCode.Size = New System.Drawing.Size(61, 13)
        Me.lblStockCode.TabIndex = 4
        Me.lblStockCode.Text = "lblStockCode"
        '
        'CmbFundCode
        '
        Me.CmbFundCode.Location = New System.Drawing.Point(166, 29)
        Me.CmbFundCode.Name = "CmbFundCode"
        Me.CmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbFundCode.Properties.DropDownRows = 8
        Me.CmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbFundCode.Properties.HotTrackItems = False
        Me.CmbFundCode.Properties.NullText = ""
        Me.CmbFundCode.Properties.PopupWidth = 350
        Me.CmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbFundCode.Size = New System.Drawing.Size(150, 20)
        Me.CmbFundCode.TabIndex = 0
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.DvpSearch.SetValidationRule(Me.CmbFundCode, ConditionValidationRule4)
        '
        'lblFundCode
        '
        Me.lblFundCode.Location = New System.Drawing.Point(45, 32)
        Me.lblFundCode.Name = "lblFundCode"
        Me.lblFundCode.Size = New System.Drawing.Size(59, 13)
        Me.lblFundCode.TabIndex = 2
        Me.lblFundCode.Text = "lblFundCode"
        '
        'PnlFooter
        '
        Me.PnlFooter.Controls.Add(Me.BtnReset)
        Me.PnlFooter.Controls.Add(Me.BtnSave)
        Me.PnlFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlFooter.Location = New System.Drawing.Point(0, 540)
        Me.PnlFooter.Name = "PnlFooter"
        Me.PnlFooter.Size = New System.Drawing.Size(1120, 60)
        Me.PnlFooter.TabIndex = 2
        '
        'BtnReset
        '
        Me.BtnReset.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnReset.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnReset.ImageOptions.Image = My.Resources.Resources.Fendaren_Refresh
        Me.BtnReset.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnReset.Location = New System.Drawing.Point(2, 2)
        Me.BtnReset.Name = "BtnReset"
        Me.BtnReset.Size = New System.Drawing.Size(50, 56)
        Me.BtnReset.TabIndex = 6
        Me.BtnReset.Text = "BtnReset"
        '
        'BtnSave
        '
        Me.BtnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSave.Enabled = False
        Me.BtnSave.ImageOptions.Image = My.Resources.Resources.Fendaren_Save
        Me.BtnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnSave.Location = New System.Drawing.Point(1018, 2)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(100, 56)
        Me.BtnSave.TabIndex = 5
        Me.BtnSave.Text = "BtnSave"
        Me.BtnSave.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'GrpSaleTran
        '
        Me.GrpSaleTran.Controls.Add(Me.GridTrnSale)
        Me.GrpSaleTran.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpSaleTran.Location = New System.Drawing.Point(0, 0)
        Me.GrpSaleTran.Name = "GrpSaleTran"
        Me.GrpSaleTran.Size = New System.Drawing.Size(554, 119)
        Me.GrpSaleTran.TabIndex = 4
        Me.GrpSaleTran.Text = "GrpSaleTran"
        '
        'GridTrnSale
        '
        Me.GridTrnSale.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridTrnSale.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridTrnSale.Location = New System.Drawing.Point(2, 20)
        Me.GridTrnSale.MainView = Me.GridViewSale
        Me.GridTrnSale.Name = "GridTrnSale"
        Me.GridTrnSale.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ChkSaleSelect})
        Me.GridTrnSale.Size = New System.Drawing.Size(550, 97)
        Me.GridTrnSale.TabIndex = 5
        Me.GridTrnSale.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewSale})
        '
        'GridViewSale
        '
        Me.GridViewSale.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColSaleSelect, Me.gvColTrnID_Sell, Me.gvColTrnCode_Sell, Me.gvColTradeDate_Sell, Me.gvColUFV_Sell, Me.gvColPrice_Sell, Me.gvColCostFC_Sell, Me.gvColDealer_Sell})
        GridFormatRule.ApplyToRow = True
        GridFormatRule.Column = Me.gvColSaleSelect
        GridFormatRule.Name = "Format0"
        FormatConditionRuleValue.Appearance.BackColor = System.Drawing.Color.LightGreen
        FormatConditionRuleValue.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue.Value1 = True
        GridFormatRule.Rule = FormatConditionRuleValue
        GridFormatRule1.ApplyToRow = True
        GridFormatRule1.Column = Me.gvColSaleSelect
        GridFormatRule1.Name = "Format1"
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = False
        GridFormatRule1.Rule = FormatConditionRuleValue1
        Me.GridViewSale.FormatRules.Add(GridFormatRule)
        Me.GridViewSale.FormatRules.Add(GridFormatRule1)
        Me.GridViewSale.GridControl = Me.GridTrnSale
        Me.GridViewSale.Name = "GridViewSale"
        Me.GridViewSale.OptionsCustomization.AllowFilter = False
        Me.GridViewSale.OptionsCustomization.AllowGroup = False
        Me.GridViewSale.OptionsCustomization.AllowSort = False
        Me.GridViewSale.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridViewSale.OptionsView.ShowGroupPanel = False
        '
        'gvColTrnID_Sell
        '
        Me.gvColTrnID_Sell.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvColTrnID_Sell.AppearanceHeader.Options.UseFont = True
        Me.gvColTrnID_Sell.Caption = "gvColTrnID_Sell"
        Me.gvColTrnID_Sell.FieldName = "qEventTrxID"
        Me.gvColTrnID_Sell.Name = "gvColTrnID_Sell"
        Me.gvColTrnID_Sell.OptionsColumn.AllowEdit = False
        Me.gvColTrnID_Sell.Visible = True
        Me.gvColTrnID_Sell.VisibleIndex = 1
        Me.gvColTrnID_Sell.Width = 50
        '
        'gvColTrnCode_Sell
        '
        Me.gvColTrnCode_Sell.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvColTrnCode_Sell.AppearanceHeader.Options.UseFont = True
        Me.gvColTrnCode_Sell.Caption = "gvColTrnCode_Sell"
        Me.gvColTrnCode_Sell.FieldName = "qTrnCode"
        Me.gvColTrnCode_Sell.Name = "gvColTrnCode_Sell"
        Me.gvColTrnCode_Sell.OptionsColumn.AllowEdit = False
        Me.gvColTrnCode_Sell.Visible = True
        Me.gvColTrnCode_Sell.VisibleIndex = 2
        Me.gvColTrnCode_Sell.Width = 50
        '
        'gvColTradeDate_Sell
        '
        Me.gvColTradeDate_Sell.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvColTradeDate_Sell.AppearanceHeader.Options.UseFont = True
        Me.gvColTradeDate_Sell.Caption = "gvColTradeDate_Sell"
        Me.gvColTradeDate_Sell.FieldName = "TradeDate"
        Me.gvColTradeDate_Sell.Name = "gvColTradeDate_Sell"
        Me.gvColTradeDate_Sell.OptionsColumn.AllowEdit = False
        Me.gvColTradeDate_Sell.Visible = True
        Me.gvColTradeDate_Sell.VisibleIndex = 3
        Me.gvColTradeDate_Sell.Width = 50
        '
        'gvColUFV_Sell
        '
        Me.gvColUFV_Sell.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvColUFV_Sell.AppearanceHeader.Options.UseFont = True
        Me.gvColUFV_Sell.Caption = "gvColUFV_Sell"
        Me.gvColUFV_Sell.DisplayFormat.FormatString = "n"
        Me.gvColUFV_Sell.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColUFV_Sell.FieldName = "UnitFaceValue"
        Me.gvColUFV_Sell.Name = "gvColUFV_Sell"
        Me.gvColUFV_Sell.OptionsColumn.AllowEdit = False
        Me.gvColUFV_Sell.Visible = True
        Me.gvColUFV_Sell.VisibleIndex = 4
        Me.gvColUFV_Sell.Width = 50
        '
        'gvColPrice_Sell
        '
        Me.gvColPrice_Sell.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvColPrice_Sell.AppearanceHeader.Options.UseFont = True
        Me.gvColPrice_Sell.Caption = "gvColPrice_Sell"
        Me.gvColPrice_Sell.DisplayFormat.FormatString = "f4"
        Me.gvColPrice_Sell.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColPrice_Sell.FieldName = "TranPrice"
        Me.gvColPrice_Sell.Name = "gvColPrice_Sell"
        Me.gvColPrice_Sell.OptionsColumn.AllowEdit = False
        Me.gvColPrice_Sell.Visible = True
        Me.gvColPrice_Sell.VisibleIndex = 5
        Me.gvColPrice_Sell.Width = 48
        '
        'gvColCostFC_Sell
        '
        Me.gvColCostFC_Sell.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvColCostFC_Sell.AppearanceHeader.Options.UseFont = True
        Me.gvColCostFC_Sell.Caption = "gvColCostFC_Sell"
        Me.gvColCostFC_Sell.DisplayFormat.FormatString = "n"
        Me.gvColCostFC_Sell.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColCostFC_Sell.FieldName = "CostFC"
        Me.gvColCostFC_Sell.Name = "gvColCostFC_Sell"
        Me.gvColCostFC_Sell.OptionsColumn.AllowEdit = False
        Me.gvColCostFC_Sell.Visible = True
        Me.gvColCostFC_Sell.VisibleIndex = 6
        Me.gvColCostFC_Sell.Width = 59
        '
        'gvColDealer_Sell
        '
        Me.gvColDealer_Sell.AppearanceCell.Options.UseTextOptions = True
        Me.gvColDealer_Sell.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColDealer_Sell.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvColDealer_Sell.AppearanceHeader.Options.UseFont = True
        Me.gvColDealer_Sell.Caption = "gvColDealer_Sell"
        Me.gvColDealer_Sell.FieldName = "DealerKeyInBy"
        Me.gvColDealer_Sell.Name = "gvColDealer_Sell"
        Me.gvColDealer_Sell.OptionsColumn.AllowEdit = False
        Me.gvColDealer_Sell.Visible = True
        Me.gvColDealer_Sell.VisibleIndex = 7
        Me.gvColDealer_Sell.Width = 72
        '
        'GrpPurchaseTran
        '
        Me.GrpPurchaseTran.Controls.Add(Me.GridTrnPurchase)
        Me.GrpPurchaseTran.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpPurchaseTran.Location = New System.Drawing.Point(0, 0)
        Me.GrpPurchaseTran.Name = "GrpPurchaseTran"
        Me.GrpPurchaseTran.Size = New System.Drawing.Size(557, 119)
        Me.GrpPurchaseTran.TabIndex = 5
        Me.GrpPurchaseTran.Text = "GrpPurchaseTran"
        '
        'GridTrnPurchase
        '
        Me.GridTrnPurchase.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridTrnPurchase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridTrnPurchase.Location = New System.Drawing.Point(2, 20)
        Me.GridTrnPurchase.MainView = Me.GridViewPurchase
        Me.GridTrnPurchase.Name = "GridTrnPurchase"
        Me.GridTrnPurchase.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ChkSelect})
        Me.GridTrnPurchase.Size = New System.Drawing.Size(553, 97)
        Me.GridTrnPurchase.TabIndex = 5
        Me.GridTrnPurchase.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewPurchase})
        '
        'GridViewPurchase
        '
        Me.GridViewPurchase.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColSelect, Me.gvColTranID_Purchase, Me.gvColTrnCode_Purchase, Me.gvColTradeDate_Purchase, Me.gvColUFV_Purchase, Me.gvColPrice_Purchase, Me.gvColCostFC_Purchase, Me.gvColDealer_Purchase})
        GridFormatRule2.ApplyToRow = True
        GridFormatRule2.Column = Me.gvColSelect
        GridFormatRule2.Name = "Format0"
        FormatConditionRuleValue2.Appearance.BackColor = System.Drawing.Color.LightGreen
        FormatConditionRuleValue2.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue2.Value1 = "True"
        GridFormatRule2.Rule = FormatConditionRuleValue2
        GridFormatRule3.ApplyToRow = True
        GridFormatRule3.Column = Me.gvColSelect
        GridFormatRule3.Name = "Format1"
        FormatConditionRuleValue3.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue3.Value1 = "False"
        GridFormatRule3.Rule = FormatConditionRuleValue3
        Me.GridViewPurchase.FormatRules.Add(GridFormatRule2)
        Me.GridViewPurchase.FormatRules.Add(GridFormatRule3)
        Me.GridViewPurchase.GridControl = Me.GridTrnPurchase
        Me.GridViewPurchase.Name = "GridViewPurchase"
        Me.GridViewPurchase.OptionsCustomization.AllowFilter = False
        Me.GridViewPurchase.OptionsCustomization.AllowGroup = False
        Me.GridViewPurchase.OptionsCustomization.AllowSort = False
        Me.GridViewPurchase.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridViewPurchase.OptionsView.ShowGroupPanel = False
        '
        'gvColTranID_Purchase
        '
        Me.gvColTranID_Purchase.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvColTranID_Purchase.AppearanceHeader.Options.UseFont = True
        Me.gvColTranID_Purchase.Caption = "gvColTranID_Purchase"
        Me.gvColTranID_Purchase.FieldName = "qEventTrxID"
        Me.gvColTranID_Purchase.Name = "gvColTranID_Purchase"
        Me.gvColTranID_Purchase.OptionsColumn.AllowEdit = False
        Me.gvColTranID_Purchase.Visible = True
        Me.gvColTranID_Purchase.VisibleIndex = 1
        '
        'gvColTrnCode_Purchase
        '
        Me.gvColTrnCode_Purchase.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvColTrnCode_Purchase.AppearanceHeader.Options.UseFont = True
        Me.gvColTrnCode_Purchase.Caption = "gvColTrnCode_Purchase"
        Me.gvColTrnCode_Purchase.FieldName = "qTrnCode"
        Me.gvColTrnCode_Purchase.Name = "gvColTrnCode_Purchase"
        Me.gvColTrnCode_Purchase.OptionsColumn.AllowEdit = False
        Me.gvColTrnCode_Purchase.Visible = True
        Me.gvColTrnCode_Purchase.VisibleIndex = 2
        '
        'gvColTradeDate_Purchase
        '
        Me.gvColTradeDate_Purchase.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvColTradeDate_Purchase.AppearanceHeader.Options.UseFont = True
        Me.gvColTradeDate_Purchase.Caption = "gvColTradeDate_Purchase"
        Me.gvColTradeDate_Purchase.FieldName = "TradeDate"
        Me.gvColTradeDate_Purchase.Name = "gvColTradeDate_Purchase"
        Me.gvColTradeDate_Purchase.OptionsColumn.AllowEdit = False
        Me.gvColTradeDate_Purchase.Visible = True
        Me.gvColTradeDate_Purchase.VisibleIndex = 3
        '
        'gvColUFV_Purchase
        '
        Me.gvColUFV_Purchase.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvColUFV_Purchase.AppearanceHeader.Options.UseFont = True
        Me.gvColUFV_Purchase.Caption = "gvColUFV_Purchase"
        Me.gvColUFV_Purchase.DisplayFormat.FormatString = "n"
        Me.gvColUFV_Purchase.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColUFV_Purchase.FieldName = "UnitFaceValue"
        Me.gvColUFV_Purchase.Name = "gvColUFV_Purchase"
        Me.gvColUFV_Purchase.OptionsColumn.AllowEdit = False
        Me.gvColUFV_Purchase.Visible = True
        Me.gvColUFV_Purchase.VisibleIndex = 4
        '
        'gvColPrice_Purchase
        '
        Me.gvColPrice_Purchase.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvColPrice_Purchase.AppearanceHeader.Options.UseFont = True
        Me.gvColPrice_Purchase.Caption = "gvColPrice_Purchase"
        Me.gvColPrice_Purchase.DisplayFormat.FormatString = "f4"
        Me.gvColPrice_Purchase.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColPrice_Purchase.FieldName = "TranPrice"
        Me.gvColPrice_Purchase.Name = "gvColPrice_Purchase"
        Me.gvColPrice_Purchase.OptionsColumn.AllowEdit = False
        Me.gvColPrice_Purchase.Visible = True
        Me.gvColPrice_Purchase.VisibleIndex = 5
        '
        'gvColCostFC_Purchase
        '
        Me.gvColCostFC_Purchase.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvColCostFC_Purchase.AppearanceHeader.Options.UseFont = True
        Me.gvColCostFC_Purchase.Caption = "gvColCostFC_Purchase"
        Me.gvColCostFC_Purchase.DisplayFormat.FormatString = "n"
        Me.gvColCostFC_Purchase.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColCostFC_Purchase.FieldName = "CostFC"
        Me.gvColCostFC_Purchase.Name = "gvColCostFC_Purchase"
        Me.gvColCostFC_Purchase.OptionsColumn.AllowEdit = False
        Me.gvColCostFC_Purchase.Visible = True
        Me.gvColCostFC_Purchase.VisibleIndex = 6
        '
        'gvColDealer_Purchase
        '
        Me.gvColDealer_Purchase.AppearanceCell.Options.UseTextOptions = True
        Me.gvColDealer_Purchase.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColDealer_Purchase.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvColDealer_Purchase.AppearanceHeader.Options.UseFont = True
        Me.gvColDealer_Purchase.Caption = "gvColDealer_Purchase"
        Me.gvColDealer_Purchase.FieldName = "DealerKeyInBy"
        Me.gvColDealer_Purchase.Name = "gvColDealer_Purchase"
        Me.gvColDealer_Purchase.OptionsColumn.AllowEdit = False
        Me.gvColDealer_Purchase.Visible = True
        Me.gvColDealer_Purchase.VisibleIndex = 7
        '
        'DvpSearch
        '
        Me.DvpSearch.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.XtraScrollableControl1)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 88)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.ShowCaption = False
        Me.GroupControl1.Size = New System.Drawing.Size(1120, 452)
        Me.GroupControl1.TabIndex = 6
        Me.GroupControl1.Text = "GroupControl1"
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.AutoScrollMinSize = New System.Drawing.Size(600, 300)
        Me.XtraScrollableControl1.Controls.Add(Me.GrpContraTrn)
        Me.XtraScrollableControl1.Controls.Add(Me.SplitContainerControl1)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(2, 2)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(1116, 448)
        Me.XtraScrollableControl1.TabIndex = 0
        '
        'GrpContraTrn
        '
        Me.GrpContraTrn.Controls.Add(Me.GridTrnContra)
        Me.GrpContraTrn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpContraTrn.Location = New System.Drawing.Point(0, 119)
        Me.GrpContraTrn.Name = "GrpContraTrn"
        Me.GrpContraTrn.Size = New System.Drawing.Size(1116, 329)
        Me.GrpContraTrn.TabIndex = 2
        Me.GrpContraTrn.Text = "GrpContraTrn"
        '
        'GridTrnContra
        '
        Me.GridTrnContra.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridTrnContra.Location = New System.Drawing.Point(2, 20)
        Me.GridTrnContra.MainView = Me.GridViewContra
        Me.GridTrnContra.Name = "GridTrnContra"
        Me.GridTrnContra.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1, Me.RepositoryItemCalcEdit2, Me.RepositoryItemCalcEdit3, Me.RepositoryItemCalcEdit4})
        Me.GridTrnContra.Size = New System.Drawing.Size(1112, 307)
        Me.GridTrnContra.TabIndex = 1
        Me.GridTrnContra.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewContra})
        '
        'GridViewContra
        '
        Me.GridViewContra.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvTranCode, Me.gvPurchaseDate, Me.gvUnit, Me.gvPrice, Me.gvCostFC, Me.gvBrokerage, Me.gvClearingFee, Me.gvStampDuty, Me.gvGST, Me.GvColVATF, Me.GvColSalesTax, Me.GvColTransactionLevy, Me.gvPortFolioM, Me.gvEventID, Me.gvOriEventID, Me.gvGSTRev, Me.gvPayDate, Me.gvNetProceed, Me.gvGrossProceed, Me.gvContra, Me.gvTranExpenses, Me.gvTranAmortAccre, Me.gvCostSC, Me.gvTranBuyCapital})
        GridFormatRule4.Column = Me.gvBrokerage
        GridFormatRule4.Name = "Format0"
        FormatConditionRuleValue4.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue4.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue4.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue4.Value1 = 0R
        GridFormatRule4.Rule = FormatConditionRuleValue4
        GridFormatRule5.Column = Me.gvClearingFee
        GridFormatRule5.Name = "Format1"
        FormatConditionRuleValue5.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue5.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue5.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue5.Value1 = 0R
        GridFormatRule5.Rule = FormatConditionRuleValue5
        GridFormatRule6.Column = Me.gvStampDuty
        GridFormatRule6.Name = "Format2"
        FormatConditionRuleValue6.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue6.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue6.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue6.Value1 = 0R
        GridFormatRule6.Rule = FormatConditionRuleValue6
        GridFormatRule7.Column = Me.gvGST
        GridFormatRule7.Name = "Format3"
        FormatConditionRuleValue7.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue7.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue7.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue7.Value1 = 0R
        GridFormatRule7.Rule = FormatConditionRuleValue7
        Me.GridViewContra.FormatRules.Add(GridFormatRule4)
        Me.GridViewContra.FormatRules.Add(GridFormatRule5)
        Me.GridViewContra.FormatRules.Add(GridFormatRule6)
        Me.GridViewContra.FormatRules.Add(GridFormatRule7)
        Me.GridViewContra.GridControl = Me.GridTrnContra
        Me.GridViewContra.Name = "GridViewContra"
        Me.GridViewContra.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridViewContra.OptionsCustomization.AllowGroup = False
        Me.GridViewContra.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridViewContra.OptionsView.ShowGroupPanel = False
        '
        'gvTranCode
        '
        Me.gvTranCode.Caption = "gvTranCode"
        Me.gvTranCode.FieldName = "qTrnCode"
        Me.gvTranCode.Name = "gvTranCode"
        Me.gvTranCode.OptionsColumn.AllowEdit = False
        Me.gvTranCode.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvTranCode.Visible = True
        Me.gvTranCode.VisibleIndex = 1
        '
        'gvPurchaseDate
        '
        Me.gvPurchaseDate.Caption = "gvPurchaseDate"
        Me.gvPurchaseDate.FieldName = "TradeDate"
        Me.gvPurchaseDate.Name = "gvPurchaseDate"
        Me.gvPurchaseDate.OptionsColumn.AllowEdit = False
        Me.gvPurchaseDate.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvPurchaseDate.Visible = True
        Me.gvPurchaseDate.VisibleIndex = 12
        '
        'gvUnit
        '
        Me.gvUnit.Caption = "gvUnit"
        Me.gvUnit.DisplayFormat.FormatString = "n"
        Me.gvUnit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvUnit.FieldName = "UnitFaceValue"
        Me.gvUnit.Name = "gvUnit"
        Me.gvUnit.OptionsColumn.AllowEdit = False
        Me.gvUnit.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvUnit.Visible = True
        Me.gvUnit.VisibleIndex = 2
        '
        'gvPrice
        '
        Me.gvPrice.Caption = "gvPrice"
        Me.gvPrice.DisplayFormat.FormatString = "f4"
        Me.gvPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvPrice.FieldName = "TranPrice"
        Me.gvPrice.Name = "gvPrice"
        Me.gvPrice.OptionsColumn.AllowEdit = False
        Me.gvPrice.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvPrice.Visible = True
        Me.gvPrice.VisibleIndex = 3
        '
        'gvCostFC
        '
        Me.gvCostFC.Caption = "gvCostFC"
        Me.gvCostFC.DisplayFormat.FormatString = "n"
        Me.gvCostFC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvCostFC.FieldName = "CostFC"
        Me.gvCostFC.Name = "gvCostFC"
        Me.gvCostFC.OptionsColumn.AllowEdit = False
        Me.gvCostFC.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvCostFC.Visible = True
        Me.gvCostFC.VisibleIndex = 4
        '
        'gvPortFolioM
        '
        Me.gvPortFolioM.AppearanceCell.Options.UseTextOptions = True
        Me.gvPortFolioM.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvPortFolioM.Caption = "gvPortFolioM"
        Me.gvPortFolioM.FieldName = "DealerKeyInBy"
        Me.gvPortFolioM.Name = "gvPortFolioM"
        Me.gvPortFolioM.OptionsColumn.AllowEdit = False
        Me.gvPortFolioM.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvPortFolioM.Visible = True
        Me.gvPortFolioM.VisibleIndex = 9
        '
        'gvEventID
        '
        Me.gvEventID.Caption = "gvEventID"
        Me.gvEventID.FieldName = "qEventTrxID"
        Me.gvEventID.Name = "gvEventID"
        Me.gvEventID.OptionsColumn.AllowEdit = False
        Me.gvEventID.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvEventID.Visible = True
        Me.gvEventID.VisibleIndex = 0
        '
        'gvOriEventID
        '
        Me.gvOriEventID.AppearanceHeader.Options.UseFont = True
        Me.gvOriEventID.Caption = "gvOriEventID"
        Me.gvOriEventID.FieldName = "OriEventID"
        Me.gvOriEventID.Name = "gvOriEventID"
        Me.gvOriEventID.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvOriEventID.Visible = True
        Me.gvOriEventID.VisibleIndex = 11
        '
        'gvGSTRev
        '
        Me.gvGSTRev.Caption = "gvGSTRev"
        Me.gvGSTRev.FieldName = "GSTRevCharge"
        Me.gvGSTRev.Name = "gvGSTRev"
        '
        'gvPayDate
        '
        Me.gvPayDate.Caption = "gvPayDate"
        Me.gvPayDate.FieldName = "PayDate"
        Me.gvPayDate.Name = "gvPayDate"
        '
        'gvNetProceed
        '
        Me.gvNetProceed.Caption = "gvNetProceed"
        Me.gvNetProceed.DisplayFormat.FormatString = "n"
        Me.gvNetProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvNetProceed.FieldName = "SCNetProceed"
        Me.gvNetProceed.Name = "gvNetProceed"
        Me.gvNetProceed.OptionsColumn.AllowEdit = False
        Me.gvNetProceed.Visible = True
        Me.gvNetProceed.VisibleIndex = 10
        '
        'gvGrossProceed
        '
        Me.gvGrossProceed.Caption = "gvGrossProceed"
        Me.gvGrossProceed.FieldName = "SCGrossProceed"
        Me.gvGrossProceed.Name = "gvGrossProceed"
        '
        'gvContra
        '
        Me.gvContra.Caption = "gvContra"
        Me.gvContra.FieldName = "ContraTrade"
        Me.gvContra.Name = "gvContra"
        '
        'gvTranExpenses
        '
        Me.gvTranExpenses.Caption = "gvTranExpenses"
        Me.gvTranExpenses.FieldName = "TranExpenses"
        Me.gvTranExpenses.Name = "gvTranExpenses"
        '
        'gvTranAmortAccre
        '
        Me.gvTranAmortAccre.Caption = "gvTranAmortAccre"
        Me.gvTranAmortAccre.FieldName = "TranAmortAccre"
        Me.gvTranAmortAccre.Name = "gvTranAmortAccre"
        '
        'gvCostSC
        '
        Me.gvCostSC.Caption = "gvCostSC"
        Me.gvCostSC.FieldName = "CostSC"
        Me.gvCostSC.Name = "gvCostSC"
        '
        'gvTranBuyCapital
        '
        Me.gvTranBuyCapital.Caption = "gvTranBuyCapital"
        Me.gvTranBuyCapital.FieldName = "TranBuyCapital"
        Me.gvTranBuyCapital.Name = "gvTranBuyCapital"
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        Me.SplitContainerControl1.Panel1.AutoScroll = True
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.GrpSaleTran)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        Me.SplitContainerControl1.Panel2.AutoScroll = True
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.GrpPurchaseTran)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1116, 119)
        Me.SplitContainerControl1.SplitterPosition = 554
        Me.SplitContainerControl1.TabIndex = 0
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'GvColVATF
        '
        Me.GvColVATF.Caption = "GvColVATF"
        Me.GvColVATF.DisplayFormat.FormatString = "n"
        Me.GvColVATF.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColVATF.FieldName = "VATF"
        Me.GvColVATF.Name = "GvColVATF"
        Me.GvColVATF.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        '
        'GvColSalesTax
        '
        Me.GvColSalesTax.Caption = "GvColSalesTax"
        Me.GvColSalesTax.DisplayFormat.FormatString = "n"
        Me.GvColSalesTax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColSalesTax.FieldName = "SalesTax"
        Me.GvColSalesTax.Name = "GvColSalesTax"
        Me.GvColSalesTax.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        '
        'GvColTransactionLevy
        '
        Me.GvColTransactionLevy.Caption = "GvColTransactionLevy"
        Me.GvColTransactionLevy.DisplayFormat.FormatString = "n"
        Me.GvColTransactionLevy.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColTransactionLevy.FieldName = "TransactionLevy"
        Me.GvColTransactionLevy.Name = "GvColTransactionLevy"
        Me.GvColTransactionLevy.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        '
        'UcRPEQTContraTrade
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.PnlFooter)
        Me.Controls.Add(Me.GrpHeader)
        Me.Name = "UcRPEQTContraTrade"
        Me.Size = New System.Drawing.Size(1120, 600)
        CType(Me.ChkSaleSelect, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkSelect, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpHeader.ResumeLayout(False)
        Me.GrpHeader.PerformLayout()
        CType(Me.DtpTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtpTradeDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCpCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnlFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlFooter.ResumeLayout(False)
        CType(Me.GrpSaleTran, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpSaleTran.ResumeLayout(False)
        CType(Me.GridTrnSale, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewSale, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpPurchaseTran, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpPurchaseTran.ResumeLayout(False)
        CType(Me.GridTrnPurchase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewPurchase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DvpSearch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.XtraScrollableControl1.ResumeLayout(False)
        CType(Me.GrpContraTrn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpContraTrn.ResumeLayout(False)
        CType(Me.GridTrnContra, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewContra, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
