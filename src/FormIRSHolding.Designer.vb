<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormIRSHolding
    Inherits DevExpress.XtraEditors.XtraForm
    'Form overrides dispose to clean up the component list.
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
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition2 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.gccHolding = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCSecondPrincipal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcIRSHolding = New DevExpress.XtraGrid.GridControl()
        Me.gcIRSHoldingView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccParcelID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMasterID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccDerTypeDesc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMarketValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFixRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFloatRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCNCDRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCSwapNCDRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFrequency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPurchaseDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMaturityDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccLCD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccNCD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccDerType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCmbFundCode = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pRsOrderBanner = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.rdgIRSHolding = New DevExpress.XtraEditors.RadioGroup()
        Me.btnSelect = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnList = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.cmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.LblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.dvpIRSHolding = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.gccFXSwapRate = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.gcIRSHolding, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcIRSHoldingView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccCmbFundCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pRsOrderBanner.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdgIRSHolding.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpIRSHolding, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gccHolding
        '
        Me.gccHolding.Caption = "gccHolding"
        Me.gccHolding.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccHolding.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccHolding.FieldName = "UnitFaceValue"
        Me.gccHolding.Name = "gccHolding"
        Me.gccHolding.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccHolding.Visible = True
        Me.gccHolding.VisibleIndex = 5
        Me.gccHolding.Width = 90
        '
        'gccCSecondPrincipal
        '
        Me.gccCSecondPrincipal.Caption = "gccCSecondPrincipal"
        Me.gccCSecondPrincipal.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccCSecondPrincipal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccCSecondPrincipal.FieldName = "SecondPrincipal"
        Me.gccCSecondPrincipal.Name = "gccCSecondPrincipal"
        Me.gccCSecondPrincipal.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccCSecondPrincipal.Visible = True
        Me.gccCSecondPrincipal.VisibleIndex = 6
        '
        'gcIRSHolding
        '
        Me.gcIRSHolding.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcIRSHolding.Location = New System.Drawing.Point(0, 124)
        Me.gcIRSHolding.MainView = Me.gcIRSHoldingView
        Me.gcIRSHolding.Name = "gcIRSHolding"
        Me.gcIRSHolding.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.gccCmbFundCode})
        Me.gcIRSHolding.Size = New System.Drawing.Size(1030, 310)
        Me.gcIRSHolding.TabIndex = 57
        Me.gcIRSHolding.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gcIRSHoldingView, Me.GridView1})
        '
        'gcIRSHoldingView
        '
        Me.gcIRSHoldingView.Appearance.TopNewRow.BackColor = System.Drawing.Color.Silver
        Me.gcIRSHoldingView.Appearance.TopNewRow.Options.UseBackColor = True
        Me.gcIRSHoldingView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gcIRSHoldingView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccParcelID, Me.gccMasterID, Me.gccFundCode, Me.gccStockCode, Me.gccDerTypeDesc, Me.gccHolding, Me.gccCSecondPrincipal, Me.gccMarketValue, Me.gccPrice, Me.gccFixRate, Me.gccFloatRate, Me.gccCNCDRate, Me.gccCSwapNCDRate, Me.gccFrequency, Me.gccPurchaseDate, Me.gccMaturityDate, Me.gccLCD, Me.gccNCD, Me.gccDerType, Me.gccFXSwapRate})
        StyleFormatCondition1.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatCondition1.Appearance.Options.UseForeColor = True
        StyleFormatCondition1.Column = Me.gccHolding
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Less
        StyleFormatCondition1.Value1 = 0.0R
        StyleFormatCondition2.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatCondition2.Appearance.Options.UseForeColor = True
        StyleFormatCondition2.Column = Me.gccCSecondPrincipal
        StyleFormatCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Less
        StyleFormatCondition2.Value1 = 0.0R
        Me.gcIRSHoldingView.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1, StyleFormatCondition2})
        Me.gcIRSHoldingView.GridControl = Me.gcIRSHolding
        Me.gcIRSHoldingView.IndicatorWidth = 30
        Me.gcIRSHoldingView.Name = "gcIRSHoldingView"
        Me.gcIRSHoldingView.NewItemRowText = "Press insert button to insert new row"
        Me.gcIRSHoldingView.OptionsBehavior.Editable = False
        Me.gcIRSHoldingView.OptionsBehavior.ReadOnly = True
        Me.gcIRSHoldingView.OptionsCustomization.AllowGroup = False
        Me.gcIRSHoldingView.OptionsPrint.ExpandAllDetails = True
        Me.gcIRSHoldingView.OptionsView.ColumnAutoWidth = False
        Me.gcIRSHoldingView.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.SmartTag
        Me.gcIRSHoldingView.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        Me.gcIRSHoldingView.OptionsView.ShowGroupPanel = False
        '
        'gccParcelID
        '
        Me.gccParcelID.Caption = "gccParcelID"
        Me.gccParcelID.FieldName = "ParcelID"
        Me.gccParcelID.Name = "gccParcelID"
        Me.gccParcelID.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[True]
        Me.gccParcelID.Visible = True
        Me.gccParcelID.VisibleIndex = 0
        Me.gccParcelID.Width = 80
        '
        'gccMasterID
        '
        Me.gccMasterID.Caption = "gccMasterID"
        Me.gccMasterID.FieldName = "qMasterID"
        Me.gccMasterID.Name = "gccMasterID"
        Me.gccMasterID.OptionsColumn.AllowEdit = False
        Me.gccMasterID.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccMasterID.OptionsColumn.ReadOnly = True
        Me.gccMasterID.Visible = True
        Me.gccMasterID.VisibleIndex = 1
        Me.gccMasterID.Width = 80
        '
        'gccFundCode
        '
        Me.gccFundCode.Caption = "gccFundCode"
        Me.gccFundCode.FieldName = "qFundCode"
        Me.gccFundCode.Name = "gccFundCode"
        Me.gccFundCode.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccFundCode.Tag = ""
        Me.gccFundCode.Visible = True
        Me.gccFundCode.VisibleIndex = 2
        Me.gccFundCode.Width = 73
        '
        'gccStockCode
        '
        Me.gccStockCode.Caption = "gccStockCode"
        Me.gccStockCode.FieldName = "qStockCode"
        Me.gccStockCode.Name = "gccStockCode"
        Me.gccStockCode.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccStockCode.Visible = True
        Me.gccStockCode.VisibleIndex = 3
        '
        'gccDerTypeDesc
        '
        Me.gccDerTypeDesc.Caption = "gccDerTypeDesc"
        Me.gccDerTypeDesc.FieldName = "DerTypeDesc"
        Me.gccDerTypeDesc.Name = "gccDerTypeDesc"
        Me.gccDerTypeDesc.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccDerTypeDesc.Visible = True
        Me.gccDerTypeDesc.VisibleIndex = 4
        '
        'gccMarketValue
        '
        Me.gccMarketValue.Caption = "gccMarketValue"
        Me.gccMarketValue.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccMarketValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccMarketValue.FieldName = "MarketValueSC"
        Me.gccMarketValue.Name = "gccMarketValue"
        Me.gccMarketValue.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccMarketValue.Visible = True
        Me.gccMarketValue.VisibleIndex = 7
        '
        'gccPrice
        '
        Me.gccPrice.Caption = "Price"
        Me.gccPrice.DisplayFormat.FormatString = "{0:n}"
        Me.gccPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccPrice.FieldName = "PriceCurr"
        Me.gccPrice.Name = "gccPrice"
        Me.gccPrice.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccPrice.Visible = True
        Me.gccPrice.VisibleIndex = 8
        '
        'gccFixRate
        '
        Me.gccFixRate.Caption = "gccFixRate"
        Me.gccFixRate.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        Me.gccFixRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccFixRate.FieldName = "FixedRate"
        Me.gccFixRate.Name = "gccFixRate"
        Me.gccFixRate.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccFixRate.Visible = True
        Me.gccFixRate.VisibleIndex = 9
        '
        'gccFloatRate
        '
        Me.gccFloatRate.Caption = "gccFloatRate"
        Me.gccFloatRate.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        Me.gccFloatRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccFloatRate.FieldName = "PurchaseYTM"
        Me.gccFloatRate.Name = "gccFloatRate"
        Me.gccFloatRate.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccFloatRate.Visible = True
        Me.gccFloatRate.VisibleIndex = 10
        '
        'gccCNCDRate
        '
        Me.gccCNCDRate.Caption = "gccCNCDRate"
        Me.gccCNCDRate.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        Me.gccCNCDRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccCNCDRate.FieldName = "fRefPrice"
        Me.gccCNCDRate.Name = "gccCNCDRate"
        Me.gccCNCDRate.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccCNCDRate.Visible = True
        Me.gccCNCDRate.VisibleIndex = 11
        '
        'gccCSwapNCDRate
        '
        Me.gccCSwapNCDRate.Caption = "gccCSwapNCDRate"
        Me.gccCSwapNCDRate.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        Me.gccCSwapNCDRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccCSwapNCDRate.FieldName = "PurchaseYTM"
        Me.gccCSwapNCDRate.Name = "gccCSwapNCDRate"
        Me.gccCSwapNCDRate.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccCSwapNCDRate.Visible = True
        Me.gccCSwapNCDRate.VisibleIndex = 12
        '
        'gccFrequency
        '
        Me.gccFrequency.Caption = "gccFrequency"
        Me.gccFrequency.FieldName = "Frequency"
        Me.gccFrequency.Name = "gccFrequency"
        Me.gccFrequency.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccFrequency.Visible = True
        Me.gccFrequency.VisibleIndex = 13
        '
        'gccPurchaseDate
        '
        Me.gccPurchaseDate.Caption = "gccPurchaseDate"
        Me.gccPurchaseDate.FieldName = "PurchaseDate"
        Me.gccPurchaseDate.Name = "gccPurchaseDate"
        Me.gccPurchaseDate.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccPurchaseDate.Visible = True
        Me.gccPurchaseDate.VisibleIndex = 14
        Me.gccPurchaseDate.Width = 93
        '
        'gccMaturityDate
        '
        Me.gccMaturityDate.Caption = "gccMaturityDate"
        Me.gccMaturityDate.FieldName = "MaturityDate"
        Me.gccMaturityDate.Name = "gccMaturityDate"
        Me.gccMaturityDate.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccMaturityDate.Visible = True
        Me.gccMaturityDate.VisibleIndex = 15
        Me.gccMaturityDate.Width = 93
        '
        'gccLCD
        '
        Me.gccLCD.Caption = "gccLCD"
        Me.gccLCD.FieldName = "LCD"
        Me.gccLCD.Name = "gccLCD"
        Me.gccLCD.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccLCD.Visible = True
        Me.gccLCD.VisibleIndex = 16
        '
        'gccNCD
        '
        Me.gccNCD.Caption = "gccNCD"
        Me.gccNCD.FieldName = "NCD"
        Me.gccNCD.Name = "gccNCD"
        Me.gccNCD.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccNCD.Visible = True
        Me.gccNCD.VisibleIndex = 17
        '
        'gccDerType
        '
        Me.gccDerType.Caption = "gccDerType"
        Me.gccDerType.FieldName = "DerType"
        Me.gccDerType.Name = "gccDerType"
        '
        'gccCmbFundCode
        '
        Me.gccCmbFundCode.AutoHeight = False
        Me.gccCmbFundCode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.gccCmbFundCode.Name = "gccCmbFundCode"
        Me.gccCmbFundCode.NullText = ""
        Me.gccCmbFundCode.PopupFormMinSize = New System.Drawing.Size(230, 80)
        '
        'GridView1
        '
        Me.GridView1.Appearance.TopNewRow.BackColor = System.Drawing.Color.Silver
        Me.GridView1.Appearance.TopNewRow.Options.UseBackColor = True
        Me.GridView1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8})
        Me.GridView1.GridControl = Me.gcIRSHolding
        Me.GridView1.IndicatorWidth = 30
        Me.GridView1.Name = "GridView1"
        Me.GridView1.NewItemRowText = "Press insert button to insert new row"
        Me.GridView1.OptionsCustomization.AllowGroup = False
        Me.GridView1.OptionsPrint.ExpandAllDetails = True
        Me.GridView1.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.SmartTag
        Me.GridView1.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridColumn1.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn1.Caption = "Fund Code"
        Me.GridColumn1.FieldName = "qFundCode"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 115
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Holding"
        Me.GridColumn2.FieldName = "Holding"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.OptionsColumn.ReadOnly = True
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        '
        'GridColumn3
        '
        Me.GridColumn3.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridColumn3.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn3.Caption = "Unit Face Value"
        Me.GridColumn3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn3.FieldName = "AllocateUnit"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.ToolTip = "Key in the Unit for this transaction"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        Me.GridColumn3.Width = 81
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Proceed"
        Me.GridColumn4.FieldName = "Proceed"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.OptionsColumn.ReadOnly = True
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        Me.GridColumn4.Width = 72
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Market Value"
        Me.GridColumn5.FieldName = "MarketValue"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.OptionsColumn.ReadOnly = True
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 4
        Me.GridColumn5.Width = 56
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Accrued Interest"
        Me.GridColumn6.FieldName = "AccruedInt"
        Me.GridColumn6.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.OptionsColumn.ReadOnly = True
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 5
        Me.GridColumn6.Width = 88
        '
        'GridColumn7
        '
        Me.GridColumn7.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridColumn7.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn7.AppearanceHeader.BackColor = System.Drawing.Color.Red
        Me.GridColumn7.AppearanceHeader.Options.UseBackColor = True
        Me.GridColumn7.Caption = "Adjustment"
        Me.GridColumn7.FieldName = "Adjustment"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.ToolTip = "Key in an amount to adjust this transaction"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 6
        Me.GridColumn7.Width = 60
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "NAV"
        Me.GridColumn8.FieldName = "NAV"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.AllowEdit = False
        Me.GridColumn8.OptionsColumn.ReadOnly = True
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 7
        Me.GridColumn8.Width = 70
        '
        'pRsOrderBanner
        '
        Me.pRsOrderBanner.BackColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(132, Byte), Integer), CType(CType(195, Byte), Integer))
        Me.pRsOrderBanner.Controls.Add(Me.PictureBox1)
        Me.pRsOrderBanner.Controls.Add(Me.LblTitle)
        Me.pRsOrderBanner.Dock = System.Windows.Forms.DockStyle.Top
        Me.pRsOrderBanner.Location = New System.Drawing.Point(0, 0)
        Me.pRsOrderBanner.Margin = New System.Windows.Forms.Padding(0)
        Me.pRsOrderBanner.Name = "pRsOrderBanner"
        Me.pRsOrderBanner.Size = New System.Drawing.Size(1030, 56)
        Me.pRsOrderBanner.TabIndex = 58
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox1.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Logo
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(245, 56)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'LblTitle
        '
        Me.LblTitle.AutoSize = True
        Me.LblTitle.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LblTitle.ForeColor = System.Drawing.Color.White
        Me.LblTitle.Location = New System.Drawing.Point(251, 9)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(105, 19)
        Me.LblTitle.TabIndex = 0
        Me.LblTitle.Text = "IRS Holding"
        '
        'rdgIRSHolding
        '
        Me.rdgIRSHolding.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rdgIRSHolding.Location = New System.Drawing.Point(2, 2)
        Me.rdgIRSHolding.Name = "rdgIRSHolding"
        Me.rdgIRSHolding.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Select multiple Holding by Parcel ID"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Select All ")})
        Me.rdgIRSHolding.Size = New System.Drawing.Size(912, 72)
        Me.rdgIRSHolding.TabIndex = 4
        '
        'btnSelect
        '
        Me.btnSelect.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSelect.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSelect.ImageOptions.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Select
        Me.btnSelect.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSelect.Location = New System.Drawing.Point(914, 2)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(114, 72)
        Me.btnSelect.TabIndex = 5
        Me.btnSelect.Text = "btnSelect"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.rdgIRSHolding)
        Me.PanelControl1.Controls.Add(Me.btnSelect)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 434)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1030, 76)
        Me.PanelControl1.TabIndex = 60
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.btnList)
        Me.PanelControl2.Controls.Add(Me.cmbFundCode)
        Me.PanelControl2.Controls.Add(Me.lblFundCode)
        Me.PanelControl2.Controls.Add(Me.cmbStockCode)
        Me.PanelControl2.Controls.Add(Me.LblStockCode)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 56)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1030, 68)
        Me.PanelControl2.TabIndex = 62
        '
        'btnList
        '
        Me.btnList.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnList.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnList.ImageOptions.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Search
        Me.btnList.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnList.Location = New System.Drawing.Point(932, 2)
        Me.btnList.Name = "btnList"
        Me.btnList.Size = New System.Drawing.Size(96, 64)
        Me.btnList.TabIndex = 3
        Me.btnList.Text = "btnList"
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(158, 6)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(173, 20)
        Me.cmbFundCode.TabIndex = 1
        '
        'lblFundCode
        '
        Me.lblFundCode.Location = New System.Drawing.Point(30, 9)
        Me.lblFundCode.Name = "lblFundCode"
        Me.lblFundCode.Size = New System.Drawing.Size(59, 13)
        Me.lblFundCode.TabIndex = 10
        Me.lblFundCode.Text = "lblFundCode"
        '
        'cmbStockCode
        '
        Me.cmbStockCode.Location = New System.Drawing.Point(158, 32)
        Me.cmbStockCode.Name = "cmbStockCode"
        Me.cmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbStockCode.Properties.DropDownRows = 8
        Me.cmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbStockCode.Properties.HotTrackItems = False
        Me.cmbStockCode.Properties.NullText = ""
        Me.cmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbStockCode.Size = New System.Drawing.Size(173, 20)
        Me.cmbStockCode.TabIndex = 2
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpIRSHolding.SetValidationRule(Me.cmbStockCode, ConditionValidationRule1)
        '
        'LblStockCode
        '
        Me.LblStockCode.Location = New System.Drawing.Point(30, 35)
        Me.LblStockCode.Name = "LblStockCode"
        Me.LblStockCode.Size = New System.Drawing.Size(64, 13)
        Me.LblStockCode.TabIndex = 8
        Me.LblStockCode.Text = "LblStockCode"
        '
        'gccFXSwapRate
        '
        Me.gccFXSwapRate.Caption = "gccFXSwapRate"
        Me.gccFXSwapRate.FieldName = "fRefPrice"
        Me.gccFXSwapRate.Name = "gccFXSwapRate"
        Me.gccFXSwapRate.Visible = True
        Me.gccFXSwapRate.VisibleIndex = 18
        '
        'FormIRSHolding
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1030, 510)
        Me.Controls.Add(Me.gcIRSHolding)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.pRsOrderBanner)
        Me.Name = "FormIRSHolding"
        Me.Text = "FormIRSHolding"
        CType(Me.gcIRSHolding, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcIRSHoldingView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccCmbFundCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pRsOrderBanner.ResumeLayout(False)
        Me.pRsOrderBanner.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdgIRSHolding.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpIRSHolding, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gcIRSHolding As DevExpress.XtraGrid.GridControl
    Friend WithEvents gcIRSHoldingView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccParcelID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMasterID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccPurchaseDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMaturityDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccHolding As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMarketValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCmbFundCode As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents pRsOrderBanner As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents rdgIRSHolding As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents btnSelect As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnList As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gccStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFixRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFloatRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFrequency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccLCD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccNCD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents dvpIRSHolding As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents gccCSecondPrincipal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccDerType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccDerTypeDesc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCNCDRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCSwapNCDRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFXSwapRate As DevExpress.XtraGrid.Columns.GridColumn
End Class
