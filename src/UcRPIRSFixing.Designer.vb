<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRPIRSFixing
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
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition2 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition3 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.gccUFV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSettleAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CalcAmount = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.gccStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grpIRSFixing = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.grpFixing = New DevExpress.XtraEditors.GroupControl()
        Me.gcIRSFixing = New DevExpress.XtraGrid.GridControl()
        Me.gvIRSFixing = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccSelect = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMasterID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFixedRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFloatRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CalcRate = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.gccWSPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccWSProfit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccLCD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccNCD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccNNCD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMaturityDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccRemarks = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPurchaseDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBasis = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFrequency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFloatIndex = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.lblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.btnList = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblNCD = New DevExpress.XtraEditors.LabelControl()
        Me.dtpNCD = New DevExpress.XtraEditors.DateEdit()
        Me.btnClear = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.chkAutoSettle = New DevExpress.XtraEditors.CheckEdit()
        Me.btnFix = New DevExpress.XtraEditors.SimpleButton()
        Me.lblFixDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpFixDate = New DevExpress.XtraEditors.DateEdit()
        Me.gccSettCurr = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.CalcAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpIRSFixing, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpIRSFixing.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.grpFixing, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFixing.SuspendLayout()
        CType(Me.gcIRSFixing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvIRSFixing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpNCD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpNCD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.chkAutoSettle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFixDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFixDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gccUFV
        '
        Me.gccUFV.Caption = "gccUFV"
        Me.gccUFV.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccUFV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccUFV.FieldName = "UnitFaceValue"
        Me.gccUFV.Name = "gccUFV"
        Me.gccUFV.OptionsColumn.AllowEdit = False
        Me.gccUFV.OptionsColumn.ReadOnly = True
        Me.gccUFV.Visible = True
        Me.gccUFV.VisibleIndex = 4
        '
        'gccSettleAmt
        '
        Me.gccSettleAmt.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccSettleAmt.AppearanceCell.Options.UseBackColor = True
        Me.gccSettleAmt.Caption = "gccSettleAmt"
        Me.gccSettleAmt.ColumnEdit = Me.CalcAmount
        Me.gccSettleAmt.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccSettleAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccSettleAmt.FieldName = "SCNetProceed"
        Me.gccSettleAmt.Name = "gccSettleAmt"
        Me.gccSettleAmt.Visible = True
        Me.gccSettleAmt.VisibleIndex = 8
        '
        'CalcAmount
        '
        Me.CalcAmount.AutoHeight = False
        Me.CalcAmount.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcAmount.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.CalcAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcAmount.Mask.EditMask = "n"
        Me.CalcAmount.Name = "CalcAmount"
        '
        'gccStatus
        '
        Me.gccStatus.Caption = "gccStatus"
        Me.gccStatus.FieldName = "UploadStatus"
        Me.gccStatus.Name = "gccStatus"
        Me.gccStatus.OptionsColumn.AllowEdit = False
        Me.gccStatus.OptionsColumn.ReadOnly = True
        Me.gccStatus.Visible = True
        Me.gccStatus.VisibleIndex = 15
        '
        'grpIRSFixing
        '
        Me.grpIRSFixing.Controls.Add(Me.PanelControl4)
        Me.grpIRSFixing.Controls.Add(Me.PanelControl1)
        Me.grpIRSFixing.Controls.Add(Me.PanelControl2)
        Me.grpIRSFixing.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpIRSFixing.Location = New System.Drawing.Point(0, 0)
        Me.grpIRSFixing.Name = "grpIRSFixing"
        Me.grpIRSFixing.Size = New System.Drawing.Size(938, 572)
        Me.grpIRSFixing.TabIndex = 0
        Me.grpIRSFixing.Text = "grpIRSFixing"
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.grpFixing)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl4.Location = New System.Drawing.Point(2, 120)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(934, 386)
        Me.PanelControl4.TabIndex = 3
        '
        'grpFixing
        '
        Me.grpFixing.Controls.Add(Me.gcIRSFixing)
        Me.grpFixing.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpFixing.Location = New System.Drawing.Point(2, 2)
        Me.grpFixing.Name = "grpFixing"
        Me.grpFixing.Size = New System.Drawing.Size(930, 382)
        Me.grpFixing.TabIndex = 3
        Me.grpFixing.Text = "grpFixing"
        '
        'gcIRSFixing
        '
        Me.gcIRSFixing.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcIRSFixing.Location = New System.Drawing.Point(2, 20)
        Me.gcIRSFixing.MainView = Me.gvIRSFixing
        Me.gcIRSFixing.Name = "gcIRSFixing"
        Me.gcIRSFixing.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.CalcRate, Me.CalcAmount})
        Me.gcIRSFixing.Size = New System.Drawing.Size(926, 360)
        Me.gcIRSFixing.TabIndex = 0
        Me.gcIRSFixing.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvIRSFixing})
        '
        'gvIRSFixing
        '
        Me.gvIRSFixing.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccSelect, Me.gccMasterID, Me.gccFundCode, Me.gccStockCode, Me.gccUFV, Me.gccFixedRate, Me.gccFloatRate, Me.gccSettleAmt, Me.gccWSPrice, Me.gccWSProfit, Me.gccLCD, Me.gccNCD, Me.gccNNCD, Me.gccMaturityDate, Me.gccRemarks, Me.gccStatus, Me.gccPurchaseDate, Me.gccBasis, Me.gccFrequency, Me.gccFloatIndex, Me.gccSettCurr})
        StyleFormatCondition1.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatCondition1.Appearance.Options.UseForeColor = True
        StyleFormatCondition1.Column = Me.gccUFV
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Less
        StyleFormatCondition1.Value1 = 0.0R
        StyleFormatCondition2.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatCondition2.Appearance.Options.UseForeColor = True
        StyleFormatCondition2.Column = Me.gccSettleAmt
        StyleFormatCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Less
        StyleFormatCondition2.Value1 = 0.0R
        StyleFormatCondition3.Appearance.BackColor = System.Drawing.Color.Lime
        StyleFormatCondition3.Appearance.Options.UseBackColor = True
        StyleFormatCondition3.ApplyToRow = True
        StyleFormatCondition3.Column = Me.gccStatus
        StyleFormatCondition3.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition3.Value1 = "Fixed"
        Me.gvIRSFixing.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1, StyleFormatCondition2, StyleFormatCondition3})
        Me.gvIRSFixing.GridControl = Me.gcIRSFixing
        Me.gvIRSFixing.Name = "gvIRSFixing"
        Me.gvIRSFixing.OptionsCustomization.AllowGroup = False
        Me.gvIRSFixing.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvIRSFixing.OptionsView.ColumnAutoWidth = False
        Me.gvIRSFixing.OptionsView.ShowGroupPanel = False
        '
        'gccSelect
        '
        Me.gccSelect.Caption = "gccSelect"
        Me.gccSelect.FieldName = "Select"
        Me.gccSelect.Name = "gccSelect"
        Me.gccSelect.Visible = True
        Me.gccSelect.VisibleIndex = 0
        '
        'gccMasterID
        '
        Me.gccMasterID.Caption = "gccMasterID"
        Me.gccMasterID.FieldName = "qMasterID"
        Me.gccMasterID.Name = "gccMasterID"
        Me.gccMasterID.OptionsColumn.AllowEdit = False
        Me.gccMasterID.OptionsColumn.ReadOnly = True
        Me.gccMasterID.Visible = True
        Me.gccMasterID.VisibleIndex = 1
        '
        'gccFundCode
        '
        Me.gccFundCode.Caption = "gccFundCode"
        Me.gccFundCode.FieldName = "qFundCode"
        Me.gccFundCode.Name = "gccFundCode"
        Me.gccFundCode.OptionsColumn.AllowEdit = False
        Me.gccFundCode.OptionsColumn.ReadOnly = True
        Me.gccFundCode.Visible = True
        Me.gccFundCode.VisibleIndex = 2
        '
        'gccStockCode
        '
        Me.gccStockCode.Caption = "gccStockCode"
        Me.gccStockCode.FieldName = "qStockCode"
        Me.gccStockCode.Name = "gccStockCode"
        Me.gccStockCode.OptionsColumn.AllowEdit = False
        Me.gccStockCode.OptionsColumn.ReadOnly = True
        Me.gccStockCode.Visible = True
        Me.gccStockCode.VisibleIndex = 3
        '
        'gccFixedRate
        '
        Me.gccFixedRate.Caption = "gccFixedRate"
        Me.gccFixedRate.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        Me.gccFixedRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccFixedRate.FieldName = "FixedRate"
        Me.gccFixedRate.Name = "gccFixedRate"
        Me.gccFixedRate.OptionsColumn.AllowEdit = False
        Me.gccFixedRate.OptionsColumn.ReadOnly = True
        Me.gccFixedRate.Visible = True
        Me.gccFixedRate.VisibleIndex = 5
        '
        'gccFloatRate
        '
        Me.gccFloatRate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccFloatRate.AppearanceCell.Options.UseBackColor = True
        Me.gccFloatRate.Caption = "gccFloatRate"
        Me.gccFloatRate.ColumnEdit = Me.CalcRate
        Me.gccFloatRate.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        Me.gccFloatRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccFloatRate.FieldName = "ValueYTM"
        Me.gccFloatRate.Name = "gccFloatRate"
        Me.gccFloatRate.Visible = True
        Me.gccFloatRate.VisibleIndex = 7
        '
        'CalcRate
        '
        Me.CalcRate.AutoHeight = False
        Me.CalcRate.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcRate.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        Me.CalcRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcRate.Mask.EditMask = "p"
        Me.CalcRate.Name = "CalcRate"
        '
        'gccWSPrice
        '
        Me.gccWSPrice.Caption = "gccWSPrice"
        Me.gccWSPrice.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        Me.gccWSPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccWSPrice.FieldName = "WSPrice"
        Me.gccWSPrice.Name = "gccWSPrice"
        Me.gccWSPrice.OptionsColumn.AllowEdit = False
        Me.gccWSPrice.OptionsColumn.ReadOnly = True
        Me.gccWSPrice.Visible = True
        Me.gccWSPrice.VisibleIndex = 6
        '
        'gccWSProfit
        '
        Me.gccWSProfit.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccWSProfit.AppearanceCell.Options.UseBackColor = True
        Me.gccWSProfit.Caption = "gccWSProfit"
        Me.gccWSProfit.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);(0.00)"
        Me.gccWSProfit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccWSProfit.FieldName = "WSProfit"
        Me.gccWSProfit.Name = "gccWSProfit"
        Me.gccWSProfit.Visible = True
        Me.gccWSProfit.VisibleIndex = 9
        '
        'gccLCD
        '
        Me.gccLCD.Caption = "gccLCD"
        Me.gccLCD.FieldName = "LCD"
        Me.gccLCD.Name = "gccLCD"
        Me.gccLCD.OptionsColumn.AllowEdit = False
        Me.gccLCD.OptionsColumn.ReadOnly = True
        Me.gccLCD.Visible = True
        Me.gccLCD.VisibleIndex = 10
        '
        'gccNCD
        '
        Me.gccNCD.Caption = "gccNCD"
        Me.gccNCD.FieldName = "NCD"
        Me.gccNCD.Name = "gccNCD"
        Me.gccNCD.OptionsColumn.AllowEdit = False
        Me.gccNCD.OptionsColumn.ReadOnly = True
        Me.gccNCD.Visible = True
        Me.gccNCD.VisibleIndex = 11
        '
        'gccNNCD
        '
        Me.gccNNCD.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccNNCD.AppearanceCell.Options.UseBackColor = True
        Me.gccNNCD.Caption = "gccNNCD"
        Me.gccNNCD.FieldName = "NNCD"
        Me.gccNNCD.Name = "gccNNCD"
        Me.gccNNCD.Visible = True
        Me.gccNNCD.VisibleIndex = 12
        '
        'gccMaturityDate
        '
        Me.gccMaturityDate.Caption = "gccMaturityDate"
        Me.gccMaturityDate.FieldName = "MaturityDate"
        Me.gccMaturityDate.Name = "gccMaturityDate"
        Me.gccMaturityDate.OptionsColumn.AllowEdit = False
        Me.gccMaturityDate.OptionsColumn.ReadOnly = True
        Me.gccMaturityDate.Visible = True
        Me.gccMaturityDate.VisibleIndex = 13
        '
        'gccRemarks
        '
        Me.gccRemarks.Caption = "gccRemarks"
        Me.gccRemarks.FieldName = "Remarks"
        Me.gccRemarks.MinWidth = 100
        Me.gccRemarks.Name = "gccRemarks"
        Me.gccRemarks.Visible = True
        Me.gccRemarks.VisibleIndex = 14
        Me.gccRemarks.Width = 100
        '
        'gccPurchaseDate
        '
        Me.gccPurchaseDate.Caption = "gccPurchaseDate"
        Me.gccPurchaseDate.FieldName = "PurchaseDate"
        Me.gccPurchaseDate.Name = "gccPurchaseDate"
        '
        'gccBasis
        '
        Me.gccBasis.Caption = "gccBasis"
        Me.gccBasis.FieldName = "DayCountBasis"
        Me.gccBasis.Name = "gccBasis"
        Me.gccBasis.OptionsColumn.AllowEdit = False
        Me.gccBasis.OptionsColumn.ReadOnly = True
        '
        'gccFrequency
        '
        Me.gccFrequency.Caption = "gccFrequency"
        Me.gccFrequency.FieldName = "Frequency"
        Me.gccFrequency.Name = "gccFrequency"
        Me.gccFrequency.OptionsColumn.AllowEdit = False
        Me.gccFrequency.OptionsColumn.ReadOnly = True
        Me.gccFrequency.Visible = True
        Me.gccFrequency.VisibleIndex = 16
        '
        'gccFloatIndex
        '
        Me.gccFloatIndex.Caption = "gccFloatIndex"
        Me.gccFloatIndex.ColumnEdit = Me.CalcAmount
        Me.gccFloatIndex.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccFloatIndex.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccFloatIndex.FieldName = "FloatIndex"
        Me.gccFloatIndex.Name = "gccFloatIndex"
        Me.gccFloatIndex.OptionsColumn.AllowEdit = False
        Me.gccFloatIndex.OptionsColumn.ReadOnly = True
        Me.gccFloatIndex.Visible = True
        Me.gccFloatIndex.VisibleIndex = 17
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.PanelControl3)
        Me.PanelControl1.Controls.Add(Me.cmbFundCode)
        Me.PanelControl1.Controls.Add(Me.lblFundCode)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(2, 20)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(934, 100)
        Me.PanelControl1.TabIndex = 1
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.lblStockCode)
        Me.PanelControl3.Controls.Add(Me.btnList)
        Me.PanelControl3.Controls.Add(Me.cmbStockCode)
        Me.PanelControl3.Controls.Add(Me.lblNCD)
        Me.PanelControl3.Controls.Add(Me.dtpNCD)
        Me.PanelControl3.Controls.Add(Me.btnClear)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl3.Location = New System.Drawing.Point(2, 36)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(930, 62)
        Me.PanelControl3.TabIndex = 191
        '
        'lblStockCode
        '
        Me.lblStockCode.Location = New System.Drawing.Point(15, 6)
        Me.lblStockCode.Name = "lblStockCode"
        Me.lblStockCode.Size = New System.Drawing.Size(61, 13)
        Me.lblStockCode.TabIndex = 185
        Me.lblStockCode.Text = "lblStockCode"
        '
        'btnList
        '
        Me.btnList.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnList.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnList.Image = My.Resources.Resources.Fendaren_Search
        Me.btnList.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnList.Location = New System.Drawing.Point(746, 0)
        Me.btnList.Name = "btnList"
        Me.btnList.Size = New System.Drawing.Size(90, 62)
        Me.btnList.TabIndex = 3
        Me.btnList.Text = "btnList"
        '
        'cmbStockCode
        '
        Me.cmbStockCode.Location = New System.Drawing.Point(113, 3)
        Me.cmbStockCode.Name = "cmbStockCode"
        Me.cmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbStockCode.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem1.Text = "Fund Code"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click to view Fund Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.cmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, SuperToolTip1, True)})
        Me.cmbStockCode.Properties.DropDownRows = 8
        Me.cmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbStockCode.Properties.HotTrackItems = False
        Me.cmbStockCode.Properties.NullText = ""
        Me.cmbStockCode.Properties.PopupWidth = 350
        Me.cmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbStockCode.Size = New System.Drawing.Size(150, 20)
        Me.cmbStockCode.TabIndex = 1
        '
        'lblNCD
        '
        Me.lblNCD.Location = New System.Drawing.Point(15, 31)
        Me.lblNCD.Name = "lblNCD"
        Me.lblNCD.Size = New System.Drawing.Size(31, 13)
        Me.lblNCD.TabIndex = 190
        Me.lblNCD.Text = "lblNCD"
        '
        'dtpNCD
        '
        Me.dtpNCD.EditValue = Nothing
        Me.dtpNCD.EnterMoveNextControl = True
        Me.dtpNCD.Location = New System.Drawing.Point(113, 28)
        Me.dtpNCD.Name = "dtpNCD"
        Me.dtpNCD.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpNCD.Properties.Appearance.Options.UseBackColor = True
        Me.dtpNCD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpNCD.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpNCD.Size = New System.Drawing.Size(150, 20)
        Me.dtpNCD.TabIndex = 2
        '
        'btnClear
        '
        Me.btnClear.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnClear.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnClear.Image = My.Resources.Resources.Fendaren_Clear
        Me.btnClear.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnClear.Location = New System.Drawing.Point(836, 0)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(94, 62)
        Me.btnClear.TabIndex = 4
        Me.btnClear.Text = "btnClear"
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(115, 14)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem2.Text = "Fund Code"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Click to view Fund Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "", Nothing, SuperToolTip2, True)})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.PopupWidth = 350
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(150, 20)
        Me.cmbFundCode.TabIndex = 0
        '
        'lblFundCode
        '
        Me.lblFundCode.Location = New System.Drawing.Point(17, 17)
        Me.lblFundCode.Name = "lblFundCode"
        Me.lblFundCode.Size = New System.Drawing.Size(59, 13)
        Me.lblFundCode.TabIndex = 181
        Me.lblFundCode.Text = "lblFundCode"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.chkAutoSettle)
        Me.PanelControl2.Controls.Add(Me.btnFix)
        Me.PanelControl2.Controls.Add(Me.lblFixDate)
        Me.PanelControl2.Controls.Add(Me.dtpFixDate)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(2, 506)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(934, 64)
        Me.PanelControl2.TabIndex = 2
        '
        'chkAutoSettle
        '
        Me.chkAutoSettle.Location = New System.Drawing.Point(101, 34)
        Me.chkAutoSettle.Name = "chkAutoSettle"
        Me.chkAutoSettle.Properties.Caption = "chkAutoSettle"
        Me.chkAutoSettle.Size = New System.Drawing.Size(152, 19)
        Me.chkAutoSettle.TabIndex = 6
        '
        'btnFix
        '
        Me.btnFix.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnFix.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnFix.Image = My.Resources.Resources.Generate
        Me.btnFix.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnFix.Location = New System.Drawing.Point(832, 2)
        Me.btnFix.Name = "btnFix"
        Me.btnFix.Size = New System.Drawing.Size(100, 60)
        Me.btnFix.TabIndex = 7
        Me.btnFix.Text = "btnFix"
        '
        'lblFixDate
        '
        Me.lblFixDate.Location = New System.Drawing.Point(5, 11)
        Me.lblFixDate.Name = "lblFixDate"
        Me.lblFixDate.Size = New System.Drawing.Size(47, 13)
        Me.lblFixDate.TabIndex = 183
        Me.lblFixDate.Text = "lblFixDate"
        '
        'dtpFixDate
        '
        Me.dtpFixDate.EditValue = Nothing
        Me.dtpFixDate.Location = New System.Drawing.Point(103, 8)
        Me.dtpFixDate.Name = "dtpFixDate"
        Me.dtpFixDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpFixDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpFixDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFixDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpFixDate.Size = New System.Drawing.Size(150, 20)
        Me.dtpFixDate.TabIndex = 5
        '
        'gccSettCurr
        '
        Me.gccSettCurr.Caption = "gccSettCurr"
        Me.gccSettCurr.FieldName = "StockCurrency"
        Me.gccSettCurr.Name = "gccSettCurr"
        Me.gccSettCurr.OptionsColumn.AllowEdit = False
        Me.gccSettCurr.OptionsColumn.ReadOnly = True
        Me.gccSettCurr.Visible = True
        Me.gccSettCurr.VisibleIndex = 18
        '
        'UcRPIRSFixing
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grpIRSFixing)
        Me.Name = "UcRPIRSFixing"
        Me.Size = New System.Drawing.Size(938, 572)
        CType(Me.CalcAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpIRSFixing, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpIRSFixing.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.grpFixing, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFixing.ResumeLayout(False)
        CType(Me.gcIRSFixing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvIRSFixing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpNCD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpNCD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.chkAutoSettle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFixDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFixDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grpIRSFixing As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcIRSFixing As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvIRSFixing As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents dtpFixDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblFixDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnList As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFix As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gccSelect As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMasterID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccUFV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccLCD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccNCD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFixedRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMaturityDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccSettleAmt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CalcRate As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents CalcAmount As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents chkAutoSettle As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents gccStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gccRemarks As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccPurchaseDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblNCD As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpNCD As DevExpress.XtraEditors.DateEdit
    Friend WithEvents gccBasis As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFrequency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFloatIndex As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFloatRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccWSProfit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccWSPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gccNNCD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grpFixing As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gccSettCurr As DevExpress.XtraGrid.Columns.GridColumn

End Class
